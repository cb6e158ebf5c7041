Partial Class frm_Hauptform
    Inherits System.Windows.Forms.Form

    'Wichtig: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Hauptform))
        Me.lbl_Garantielbl.Text = "Garantie:"
        Me.lbl_ArtikelVorschauLager.Location = New System.Drawing.Point(75, 36)
        Me.lbl_ArtikelVorschauLager.Name = "lbl_ArtikelVorschauLager"
        Me.lbl_ArtikelVorschauLager.Size = New System.Drawing.Size(107, 14)
        Me.lbl_ArtikelVorschauLager.TabIndex = 39
        Me.lbl_ArtikelVorschauLager.Text = "22 Stück"
        Me.lbl_ArtikelVorschauLager.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_ArtikelNummerInVorschau
        '
        Me.lbl_ArtikelNummerInVorschau.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ArtikelNummerInVorschau.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_ArtikelNummerInVorschau.Location = New System.Drawing.Point(6, 5)
        Me.lbl_ArtikelNummerInVorschau.Name = "lbl_ArtikelNummerInVorschau"
        Me.lbl_ArtikelNummerInVorschau.Size = New System.Drawing.Size(176, 14)
        Me.lbl_ArtikelNummerInVorschau.TabIndex = 38
        Me.lbl_ArtikelNummerInVorschau.Text = "Artikelnummer"
        '
        'lbl_ArtikeltextVorschau
        '
        Me.lbl_ArtikeltextVorschau.AutoSize = True
        Me.lbl_ArtikeltextVorschau.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ArtikeltextVorschau.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_ArtikeltextVorschau.Location = New System.Drawing.Point(4, 4)
        Me.lbl_ArtikeltextVorschau.Name = "lbl_ArtikeltextVorschau"
        Me.lbl_ArtikeltextVorschau.Size = New System.Drawing.Size(480, 15)
        Me.lbl_ArtikeltextVorschau.TabIndex = 37
        Me.lbl_ArtikeltextVorschau.Text = "TorleVia Go BT Smartcardreader + personalisiertes A-Trust Signaturzertifikat"
        '
        'PictureBox_ArtikelVorschauBild1
        '
        Me.PictureBox_ArtikelVorschauBild1.Image = CType(resources.GetObject("PictureBox_ArtikelVorschauBild1.Image"), System.Drawing.Image)
        Me.PictureBox_ArtikelVorschauBild1.Location = New System.Drawing.Point(607, 1)
        Me.PictureBox_ArtikelVorschauBild1.Name = "PictureBox_ArtikelVorschauBild1"
        Me.PictureBox_ArtikelVorschauBild1.Size = New System.Drawing.Size(124, 97)
        Me.PictureBox_ArtikelVorschauBild1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_ArtikelVorschauBild1.TabIndex = 0
        Me.PictureBox_ArtikelVorschauBild1.TabStop = False
        '
        'RichTextBox_ArtikelVorschau
        '
        Me.RichTextBox_ArtikelVorschau.BackColor = System.Drawing.Color.White
        Me.RichTextBox_ArtikelVorschau.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_ArtikelVorschau.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox_ArtikelVorschau.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RichTextBox_ArtikelVorschau.Location = New System.Drawing.Point(6, 20)
        Me.RichTextBox_ArtikelVorschau.Name = "RichTextBox_ArtikelVorschau"
        Me.RichTextBox_ArtikelVorschau.Size = New System.Drawing.Size(596, 75)
        Me.RichTextBox_ArtikelVorschau.TabIndex = 36
        Me.RichTextBox_ArtikelVorschau.TabStop = False
        Me.RichTextBox_ArtikelVorschau.Text = "* Bluetooth Chipkartenleser für TorleVia Go* Registrierkasse " & Global.Microsoft.VisualBasic.ChrW(10) & "* A-Trust Signaturzerti" & _
    "fikat (personalisiert)" & Global.Microsoft.VisualBasic.ChrW(10) & "* EFSTA Anmeldung" & Global.Microsoft.VisualBasic.ChrW(10) & "* Installation auf der TorleVia Go* Registrie" & _
    "rkasse per Fernwartung"
        '
        'Panel_Mailbox
        '
        Me.Panel_Mailbox.BackColor = System.Drawing.Color.White
        Me.Panel_Mailbox.Controls.Add(Me.Panel_Emailversand)
        Me.Panel_Mailbox.Controls.Add(Me.Panel_rundUmEmailListe)
        Me.Panel_Mailbox.Controls.Add(Me.lbl_EmailAbsender)
        Me.Panel_Mailbox.Controls.Add(Me.lbl_EmailBetreff)
        Me.Panel_Mailbox.Controls.Add(Me.lbl_Gesendetamvon)
        Me.Panel_Mailbox.Controls.Add(Me.Label141)
        Me.Panel_Mailbox.Controls.Add(Me.Label135)
        Me.Panel_Mailbox.Controls.Add(Me.Label27)
        Me.Panel_Mailbox.Controls.Add(Me.Panel_RundUmEmailInhalt)
        Me.Panel_Mailbox.Controls.Add(Me.lbl_MailboxZweitTitel)
        Me.Panel_Mailbox.Controls.Add(Me.Panel_MailboxQuer1)
        Me.Panel_Mailbox.Controls.Add(Me.btn_EmailarchivierenoderUndo)
        Me.Panel_Mailbox.Controls.Add(Me.btn_Papierkorbleeren)
        Me.Panel_Mailbox.Controls.Add(Me.lbl_MailboxUntertitel)
        Me.Panel_Mailbox.Controls.Add(Me.lbl_AnzahlEmailsInListe)
        Me.Panel_Mailbox.Controls.Add(Me.btn_NeueEmailverfassen)
        Me.Panel_Mailbox.Controls.Add(Me.btn_PFPapierkorb)
        Me.Panel_Mailbox.Controls.Add(Me.btn_PFArchiv)
        Me.Panel_Mailbox.Controls.Add(Me.btn_PFPostausgang)
        Me.Panel_Mailbox.Controls.Add(Me.btn_PFPosteingang)
        Me.Panel_Mailbox.Controls.Add(Me.btn_EmailLoeschen)
        Me.Panel_Mailbox.Controls.Add(Me.lbl_MailboxPanelTitel)
        Me.Panel_Mailbox.Controls.Add(Me.PictureBox_Bueroklammer)
        Me.Panel_Mailbox.Controls.Add(Me.ListBox_EmailAnhang)
        Me.Panel_Mailbox.Controls.Add(Me.btn_WiedervorlageEmail)
        Me.Panel_Mailbox.Location = New System.Drawing.Point(242, 223)
        Me.Panel_Mailbox.Name = "Panel_Mailbox"
        Me.Panel_Mailbox.Size = New System.Drawing.Size(579, 198)
        Me.Panel_Mailbox.TabIndex = 53
        Me.Panel_Mailbox.Visible = False
        '
        'Panel_Emailversand
        '
        Me.Panel_Emailversand.Controls.Add(Me.lgl_EmailGrafikOben)
        Me.Panel_Emailversand.Controls.Add(Me.PictureBox_HeaderImage)
        Me.Panel_Emailversand.Controls.Add(Me.btn_addAnlage2)
        Me.Panel_Emailversand.Controls.Add(Me.btn_addAnlage1)
        Me.Panel_Emailversand.Controls.Add(Me.btn_NeueEmailBildeinfuegen)
        Me.Panel_Emailversand.Controls.Add(Me.btn_InsertPlatzhalter)
        Me.Panel_Emailversand.Controls.Add(Me.ComboBox_NeueEmailPlatzhalter)
        Me.Panel_Emailversand.Controls.Add(Me.CheckBox_Anlage2)
        Me.Panel_Emailversand.Controls.Add(Me.CheckBox_Anlage1)
        Me.Panel_Emailversand.Controls.Add(Me.Label150)
        Me.Panel_Emailversand.Controls.Add(Me.Textbox_Anlage2)
        Me.Panel_Emailversand.Controls.Add(Me.btn_EmailVorlageStandard)
        Me.Panel_Emailversand.Controls.Add(Me.Label153)
        Me.Panel_Emailversand.Controls.Add(Me.btn_EmailVorlageSpeichern)
        Me.Panel_Emailversand.Controls.Add(Me.btn_EmailVorlageLoeschen)
        Me.Panel_Emailversand.Controls.Add(Me.textbox_Anlage1)
        Me.Panel_Emailversand.Controls.Add(Me.Label151)
        Me.Panel_Emailversand.Controls.Add(Me.Label149)
        Me.Panel_Emailversand.Controls.Add(Me.ComboBox_EmailVorlagen)
        Me.Panel_Emailversand.Controls.Add(Me.ComboBox_NeueEmailFontSize)
        Me.Panel_Emailversand.Controls.Add(Me.ComboBox_NeueEmailFont)
        Me.Panel_Emailversand.Controls.Add(Me.Panel_NeueEmailFarbe)
        Me.Panel_Emailversand.Controls.Add(Me.btn_NeueEmailUnderlinend)
        Me.Panel_Emailversand.Controls.Add(Me.btn_NeueEmailItalic)
        Me.Panel_Emailversand.Controls.Add(Me.btn_NeueEmailBold)
        Me.Panel_Emailversand.Controls.Add(Me.Panel_rundumneueEmailText)
        Me.Panel_Emailversand.Controls.Add(Me.textbox_NeuEmailBetreff)
        Me.Panel_Emailversand.Controls.Add(Me.Label147)
        Me.Panel_Emailversand.Controls.Add(Me.ComboBox_EmailSendeKonto)
        Me.Panel_Emailversand.Controls.Add(Me.Label146)
        Me.Panel_Emailversand.Controls.Add(Me.btn_Emailsenden)
        Me.Panel_Emailversand.Controls.Add(Me.btn_Emailverwerfen)
        Me.Panel_Emailversand.Controls.Add(Me.textbox_NeuEmailbcc)
        Me.Panel_Emailversand.Controls.Add(Me.Label30)
        Me.Panel_Emailversand.Controls.Add(Me.textbox_NeuEmailcc)
        Me.Panel_Emailversand.Controls.Add(Me.Label26)
        Me.Panel_Emailversand.Controls.Add(Me.textbox_NeuEmailan)
        Me.Panel_Emailversand.Controls.Add(Me.Label23)
        Me.Panel_Emailversand.Location = New System.Drawing.Point(1110, 454)
        Me.Panel_Emailversand.Name = "Panel_Emailversand"
        Me.Panel_Emailversand.Size = New System.Drawing.Size(1067, 422)
        Me.Panel_Emailversand.TabIndex = 327
        Me.Panel_Emailversand.Visible = False
        '
        'lgl_EmailGrafikOben
        '
        Me.lgl_EmailGrafikOben.AutoSize = True
        Me.lgl_EmailGrafikOben.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lgl_EmailGrafikOben.ForeColor = System.Drawing.Color.Gray
        Me.lgl_EmailGrafikOben.Location = New System.Drawing.Point(3, 171)
        Me.lgl_EmailGrafikOben.Name = "lgl_EmailGrafikOben"
        Me.lgl_EmailGrafikOben.Size = New System.Drawing.Size(35, 26)
        Me.lgl_EmailGrafikOben.TabIndex = 407
        Me.lgl_EmailGrafikOben.Text = "Grafik" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "oben:"
        '
        'PictureBox_HeaderImage
        '
        Me.PictureBox_HeaderImage.Image = Global.TelreNo.My.Resources.Resources.abbruch
        Me.PictureBox_HeaderImage.Location = New System.Drawing.Point(3, 234)
        Me.PictureBox_HeaderImage.Name = "PictureBox_HeaderImage"
        Me.PictureBox_HeaderImage.Size = New System.Drawing.Size(32, 22)
        Me.PictureBox_HeaderImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_HeaderImage.TabIndex = 67
        Me.PictureBox_HeaderImage.TabStop = False
        Me.PictureBox_HeaderImage.Visible = False
        '
        'btn_addAnlage2
        '
        Me.btn_addAnlage2.BackColor = System.Drawing.Color.White
        Me.btn_addAnlage2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_addAnlage2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_addAnlage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_addAnlage2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_addAnlage2.Image = Global.TelreNo.My.Resources.Resources.bueroclammer
        Me.btn_addAnlage2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_addAnlage2.Location = New System.Drawing.Point(784, 27)
        Me.btn_addAnlage2.Name = "btn_addAnlage2"
        Me.btn_addAnlage2.Size = New System.Drawing.Size(26, 20)
        Me.btn_addAnlage2.TabIndex = 359
        Me.btn_addAnlage2.TabStop = False
        Me.btn_addAnlage2.UseVisualStyleBackColor = False
        '
        'btn_addAnlage1
        '
        Me.btn_addAnlage1.BackColor = System.Drawing.Color.White
        Me.btn_addAnlage1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_addAnlage1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_addAnlage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_addAnlage1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_addAnlage1.Image = Global.TelreNo.My.Resources.Resources.bueroclammer
        Me.btn_addAnlage1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_addAnlage1.Location = New System.Drawing.Point(784, 3)
        Me.btn_addAnlage1.Name = "btn_addAnlage1"
        Me.btn_addAnlage1.Size = New System.Drawing.Size(26, 20)
        Me.btn_addAnlage1.TabIndex = 358
        Me.btn_addAnlage1.TabStop = False
        Me.btn_addAnlage1.UseVisualStyleBackColor = False
        '
        'btn_NeueEmailBildeinfuegen
        '
        Me.btn_NeueEmailBildeinfuegen.BackColor = System.Drawing.Color.White
        Me.btn_NeueEmailBildeinfuegen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NeueEmailBildeinfuegen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NeueEmailBildeinfuegen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NeueEmailBildeinfuegen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NeueEmailBildeinfuegen.Image = Global.TelreNo.My.Resources.Resources.foto
        Me.btn_NeueEmailBildeinfuegen.Location = New System.Drawing.Point(3, 201)
        Me.btn_NeueEmailBildeinfuegen.Name = "btn_NeueEmailBildeinfuegen"
        Me.btn_NeueEmailBildeinfuegen.Size = New System.Drawing.Size(32, 28)
        Me.btn_NeueEmailBildeinfuegen.TabIndex = 358
        Me.btn_NeueEmailBildeinfuegen.TabStop = False
        Me.btn_NeueEmailBildeinfuegen.UseVisualStyleBackColor = False
        '
        'btn_InsertPlatzhalter
        '
        Me.btn_InsertPlatzhalter.BackColor = System.Drawing.Color.White
        Me.btn_InsertPlatzhalter.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_InsertPlatzhalter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_InsertPlatzhalter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_InsertPlatzhalter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_InsertPlatzhalter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_InsertPlatzhalter.Location = New System.Drawing.Point(494, 76)
        Me.btn_InsertPlatzhalter.Name = "btn_InsertPlatzhalter"
        Me.btn_InsertPlatzhalter.Size = New System.Drawing.Size(26, 23)
        Me.btn_InsertPlatzhalter.TabIndex = 357
        Me.btn_InsertPlatzhalter.TabStop = False
        Me.btn_InsertPlatzhalter.Text = "↓"
        Me.btn_InsertPlatzhalter.UseVisualStyleBackColor = False
        '
        'ComboBox_NeueEmailPlatzhalter
        '
        Me.ComboBox_NeueEmailPlatzhalter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ComboBox_NeueEmailPlatzhalter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_NeueEmailPlatzhalter.FormattingEnabled = True
        Me.ComboBox_NeueEmailPlatzhalter.Items.AddRange(New Object() {"<[PayPalLink]>", "<[ShopZahlungSofortueberweisung]>", "<[ShopZahlungKreditkarte]>", "<[ShopZahlungVPos]>", "<[Auftragsnummer]>", "<[Rechnungsbetrag]>", "<[Zahlart]>", "<[Briefanrede]>"})
        Me.ComboBox_NeueEmailPlatzhalter.Location = New System.Drawing.Point(345, 76)
        Me.ComboBox_NeueEmailPlatzhalter.MaxLength = 255
        Me.ComboBox_NeueEmailPlatzhalter.Name = "ComboBox_NeueEmailPlatzhalter"
        Me.ComboBox_NeueEmailPlatzhalter.Size = New System.Drawing.Size(146, 23)
        Me.ComboBox_NeueEmailPlatzhalter.TabIndex = 356
        Me.ComboBox_NeueEmailPlatzhalter.TabStop = False
        Me.ComboBox_NeueEmailPlatzhalter.Text = "Platzhalter"
        '
        'CheckBox_Anlage2
        '
        Me.CheckBox_Anlage2.AutoSize = True
        Me.CheckBox_Anlage2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_Anlage2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_Anlage2.Location = New System.Drawing.Point(817, 31)
        Me.CheckBox_Anlage2.Name = "CheckBox_Anlage2"
        Me.CheckBox_Anlage2.Size = New System.Drawing.Size(12, 11)
        Me.CheckBox_Anlage2.TabIndex = 353
        Me.CheckBox_Anlage2.TabStop = False
        Me.CheckBox_Anlage2.UseVisualStyleBackColor = True
        '
        'CheckBox_Anlage1
        '
        Me.CheckBox_Anlage1.AutoSize = True
        Me.CheckBox_Anlage1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_Anlage1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_Anlage1.Location = New System.Drawing.Point(817, 6)
        Me.CheckBox_Anlage1.Name = "CheckBox_Anlage1"
        Me.CheckBox_Anlage1.Size = New System.Drawing.Size(12, 11)
        Me.CheckBox_Anlage1.TabIndex = 352
        Me.CheckBox_Anlage1.TabStop = False
        Me.CheckBox_Anlage1.UseVisualStyleBackColor = True
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.ForeColor = System.Drawing.Color.Gray
        Me.Label150.Location = New System.Drawing.Point(0, 105)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(36, 13)
        Me.Label150.TabIndex = 346
        Me.Label150.Text = "Inhalt:"
        '
        'Textbox_Anlage2
        '
        Me.Textbox_Anlage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Textbox_Anlage2.Location = New System.Drawing.Point(524, 27)
        Me.Textbox_Anlage2.MaxLength = 255
        Me.Textbox_Anlage2.Name = "Textbox_Anlage2"
        Me.Textbox_Anlage2.Size = New System.Drawing.Size(259, 21)
        Me.Textbox_Anlage2.TabIndex = 351
        Me.Textbox_Anlage2.TabStop = False
        '
        'btn_EmailVorlageStandard
        '
        Me.btn_EmailVorlageStandard.BackColor = System.Drawing.Color.White
        Me.btn_EmailVorlageStandard.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_EmailVorlageStandard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_EmailVorlageStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_EmailVorlageStandard.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_EmailVorlageStandard.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_EmailVorlageStandard.Location = New System.Drawing.Point(897, 75)
        Me.btn_EmailVorlageStandard.Name = "btn_EmailVorlageStandard"
        Me.btn_EmailVorlageStandard.Size = New System.Drawing.Size(66, 23)
        Me.btn_EmailVorlageStandard.TabIndex = 345
        Me.btn_EmailVorlageStandard.TabStop = False
        Me.btn_EmailVorlageStandard.Text = "Standard"
        Me.btn_EmailVorlageStandard.UseVisualStyleBackColor = False
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.ForeColor = System.Drawing.Color.Gray
        Me.Label153.Location = New System.Drawing.Point(507, 30)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(16, 13)
        Me.Label153.TabIndex = 350
        Me.Label153.Text = "2:"
        '
        'btn_EmailVorlageSpeichern
        '
        Me.btn_EmailVorlageSpeichern.BackColor = System.Drawing.Color.White
        Me.btn_EmailVorlageSpeichern.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_EmailVorlageSpeichern.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_EmailVorlageSpeichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_EmailVorlageSpeichern.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_EmailVorlageSpeichern.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_EmailVorlageSpeichern.Location = New System.Drawing.Point(828, 75)
        Me.btn_EmailVorlageSpeichern.Name = "btn_EmailVorlageSpeichern"
        Me.btn_EmailVorlageSpeichern.Size = New System.Drawing.Size(67, 23)
        Me.btn_EmailVorlageSpeichern.TabIndex = 344
        Me.btn_EmailVorlageSpeichern.TabStop = False
        Me.btn_EmailVorlageSpeichern.Text = "speichern"
        Me.btn_EmailVorlageSpeichern.UseVisualStyleBackColor = False
        '
        'btn_EmailVorlageLoeschen
        '
        Me.btn_EmailVorlageLoeschen.BackColor = System.Drawing.Color.White
        Me.btn_EmailVorlageLoeschen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_EmailVorlageLoeschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_EmailVorlageLoeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_EmailVorlageLoeschen.ForeColor = System.Drawing.Color.Red
        Me.btn_EmailVorlageLoeschen.Image = Global.TelreNo.My.Resources.Resources.papierkorbschwarz16hoch
        Me.btn_EmailVorlageLoeschen.Location = New System.Drawing.Point(964, 75)
        Me.btn_EmailVorlageLoeschen.Name = "btn_EmailVorlageLoeschen"
        Me.btn_EmailVorlageLoeschen.Size = New System.Drawing.Size(26, 23)
        Me.btn_EmailVorlageLoeschen.TabIndex = 343
        Me.btn_EmailVorlageLoeschen.TabStop = False
        Me.btn_EmailVorlageLoeschen.UseVisualStyleBackColor = False
        '
        'textbox_Anlage1
        '
        Me.textbox_Anlage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.textbox_Anlage1.Location = New System.Drawing.Point(524, 3)
        Me.textbox_Anlage1.MaxLength = 255
        Me.textbox_Anlage1.Name = "textbox_Anlage1"
        Me.textbox_Anlage1.Size = New System.Drawing.Size(259, 21)
        Me.textbox_Anlage1.TabIndex = 348
        Me.textbox_Anlage1.TabStop = False
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.ForeColor = System.Drawing.Color.Gray
        Me.Label151.Location = New System.Drawing.Point(507, 6)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(16, 13)
        Me.Label151.TabIndex = 347
        Me.Label151.Text = "1:"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.ForeColor = System.Drawing.Color.Gray
        Me.Label149.Location = New System.Drawing.Point(529, 79)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(46, 13)
        Me.Label149.TabIndex = 342
        Me.Label149.Text = "Vorlage:"
        '
        'ComboBox_EmailVorlagen
        '
        Me.ComboBox_EmailVorlagen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_EmailVorlagen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_EmailVorlagen.FormattingEnabled = True
        Me.ComboBox_EmailVorlagen.Location = New System.Drawing.Point(576, 75)
        Me.ComboBox_EmailVorlagen.MaxLength = 255
        Me.ComboBox_EmailVorlagen.Name = "ComboBox_EmailVorlagen"
        Me.ComboBox_EmailVorlagen.Size = New System.Drawing.Size(250, 23)
        Me.ComboBox_EmailVorlagen.TabIndex = 341
        Me.ComboBox_EmailVorlagen.TabStop = False
        '
        'ComboBox_NeueEmailFontSize
        '
        Me.ComboBox_NeueEmailFontSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ComboBox_NeueEmailFontSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_NeueEmailFontSize.FormattingEnabled = True
        Me.ComboBox_NeueEmailFontSize.Items.AddRange(New Object() {"6", "8", "9", "10", "11", "12", "14", "16", "18"})
        Me.ComboBox_NeueEmailFontSize.Location = New System.Drawing.Point(290, 76)
        Me.ComboBox_NeueEmailFontSize.MaxLength = 255
        Me.ComboBox_NeueEmailFontSize.Name = "ComboBox_NeueEmailFontSize"
        Me.ComboBox_NeueEmailFontSize.Size = New System.Drawing.Size(35, 23)
        Me.ComboBox_NeueEmailFontSize.TabIndex = 339
        Me.ComboBox_NeueEmailFontSize.TabStop = False
        Me.ComboBox_NeueEmailFontSize.Text = "9"
        '
        'ComboBox_NeueEmailFont
        '
        Me.ComboBox_NeueEmailFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ComboBox_NeueEmailFont.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_NeueEmailFont.FormattingEnabled = True
        Me.ComboBox_NeueEmailFont.Items.AddRange(New Object() {"Verdana", "Tahoma", "Courier New"})
        Me.ComboBox_NeueEmailFont.Location = New System.Drawing.Point(145, 76)
        Me.ComboBox_NeueEmailFont.MaxLength = 255
        Me.ComboBox_NeueEmailFont.Name = "ComboBox_NeueEmailFont"
        Me.ComboBox_NeueEmailFont.Size = New System.Drawing.Size(141, 23)
        Me.ComboBox_NeueEmailFont.TabIndex = 338
        Me.ComboBox_NeueEmailFont.TabStop = False
        Me.ComboBox_NeueEmailFont.Text = "Verdana"
        '
        'Panel_NeueEmailFarbe
        '
        Me.Panel_NeueEmailFarbe.BackColor = System.Drawing.Color.Red
        Me.Panel_NeueEmailFarbe.Location = New System.Drawing.Point(120, 75)
        Me.Panel_NeueEmailFarbe.Name = "Panel_NeueEmailFarbe"
        Me.Panel_NeueEmailFarbe.Size = New System.Drawing.Size(21, 23)
        Me.Panel_NeueEmailFarbe.TabIndex = 337
        '
        'btn_NeueEmailUnderlinend
        '
        Me.btn_NeueEmailUnderlinend.BackColor = System.Drawing.Color.White
        Me.btn_NeueEmailUnderlinend.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NeueEmailUnderlinend.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NeueEmailUnderlinend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NeueEmailUnderlinend.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NeueEmailUnderlinend.Location = New System.Drawing.Point(93, 75)
        Me.btn_NeueEmailUnderlinend.Name = "btn_NeueEmailUnderlinend"
        Me.btn_NeueEmailUnderlinend.Size = New System.Drawing.Size(24, 23)
        Me.btn_NeueEmailUnderlinend.TabIndex = 336
        Me.btn_NeueEmailUnderlinend.TabStop = False
        Me.btn_NeueEmailUnderlinend.Text = "&u"
        Me.btn_NeueEmailUnderlinend.UseVisualStyleBackColor = False
        '
        'btn_NeueEmailItalic
        '
        Me.btn_NeueEmailItalic.BackColor = System.Drawing.Color.White
        Me.btn_NeueEmailItalic.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NeueEmailItalic.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NeueEmailItalic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NeueEmailItalic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NeueEmailItalic.Location = New System.Drawing.Point(67, 75)
        Me.btn_NeueEmailItalic.Name = "btn_NeueEmailItalic"
        Me.btn_NeueEmailItalic.Size = New System.Drawing.Size(24, 23)
        Me.btn_NeueEmailItalic.TabIndex = 335
        Me.btn_NeueEmailItalic.TabStop = False
        Me.btn_NeueEmailItalic.Text = "i"
        Me.btn_NeueEmailItalic.UseVisualStyleBackColor = False
        '
        'btn_NeueEmailBold
        '
        Me.btn_NeueEmailBold.BackColor = System.Drawing.Color.White
        Me.btn_NeueEmailBold.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NeueEmailBold.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NeueEmailBold.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NeueEmailBold.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NeueEmailBold.Location = New System.Drawing.Point(41, 75)
        Me.btn_NeueEmailBold.Name = "btn_NeueEmailBold"
        Me.btn_NeueEmailBold.Size = New System.Drawing.Size(24, 23)
        Me.btn_NeueEmailBold.TabIndex = 334
        Me.btn_NeueEmailBold.TabStop = False
        Me.btn_NeueEmailBold.Text = "b"
        Me.btn_NeueEmailBold.UseVisualStyleBackColor = False
        '
        'Panel_rundumneueEmailText
        '
        Me.Panel_rundumneueEmailText.BackColor = System.Drawing.Color.White
        Me.Panel_rundumneueEmailText.Controls.Add(Me.RichTextBox_NeueEmail)
        Me.Panel_rundumneueEmailText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Panel_rundumneueEmailText.Location = New System.Drawing.Point(41, 104)
        Me.Panel_rundumneueEmailText.Name = "Panel_rundumneueEmailText"
        Me.Panel_rundumneueEmailText.Size = New System.Drawing.Size(949, 230)
        Me.Panel_rundumneueEmailText.TabIndex = 333
        '
        'RichTextBox_NeueEmail
        '
        Me.RichTextBox_NeueEmail.AcceptsTab = True
        Me.RichTextBox_NeueEmail.BackColor = System.Drawing.Color.White
        Me.RichTextBox_NeueEmail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_NeueEmail.EnableAutoDragDrop = True
        Me.RichTextBox_NeueEmail.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox_NeueEmail.Location = New System.Drawing.Point(36, 15)
        Me.RichTextBox_NeueEmail.Name = "RichTextBox_NeueEmail"
        Me.RichTextBox_NeueEmail.Size = New System.Drawing.Size(377, 129)
        Me.RichTextBox_NeueEmail.TabIndex = 905
        Me.RichTextBox_NeueEmail.Text = "Email Text"
        '
        'textbox_NeuEmailBetreff
        '
        Me.textbox_NeuEmailBetreff.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.textbox_NeuEmailBetreff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.textbox_NeuEmailBetreff.Location = New System.Drawing.Point(42, 51)
        Me.textbox_NeuEmailBetreff.MaxLength = 255
        Me.textbox_NeuEmailBetreff.Name = "textbox_NeuEmailBetreff"
        Me.textbox_NeuEmailBetreff.Size = New System.Drawing.Size(945, 21)
        Me.textbox_NeuEmailBetreff.TabIndex = 904
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.ForeColor = System.Drawing.Color.Gray
        Me.Label147.Location = New System.Drawing.Point(0, 54)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(41, 13)
        Me.Label147.TabIndex = 330
        Me.Label147.Text = "Betreff:"
        '
        'ComboBox_EmailSendeKonto
        '
        Me.ComboBox_EmailSendeKonto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_EmailSendeKonto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ComboBox_EmailSendeKonto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_EmailSendeKonto.FormattingEnabled = True
        Me.ComboBox_EmailSendeKonto.Location = New System.Drawing.Point(321, 27)
        Me.ComboBox_EmailSendeKonto.Name = "ComboBox_EmailSendeKonto"
        Me.ComboBox_EmailSendeKonto.Size = New System.Drawing.Size(177, 23)
        Me.ComboBox_EmailSendeKonto.TabIndex = 404
        Me.ComboBox_EmailSendeKonto.TabStop = False
        Me.ComboBox_EmailSendeKonto.Text = "erp@firma.example"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.ForeColor = System.Drawing.Color.Gray
        Me.Label146.Location = New System.Drawing.Point(280, 31)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(38, 13)
        Me.Label146.TabIndex = 316
        Me.Label146.Text = "Konto:"
        '
        'btn_Emailsenden
        '
        Me.btn_Emailsenden.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_Emailsenden.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btn_Emailsenden.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_Emailsenden.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Emailsenden.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Emailsenden.ForeColor = System.Drawing.Color.White
        Me.btn_Emailsenden.Image = Global.TelreNo.My.Resources.Resources.icon_mail_gruenerhintergrundgross
        Me.btn_Emailsenden.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Emailsenden.Location = New System.Drawing.Point(839, 3)
        Me.btn_Emailsenden.Name = "btn_Emailsenden"
        Me.btn_Emailsenden.Size = New System.Drawing.Size(125, 45)
        Me.btn_Emailsenden.TabIndex = 315
        Me.btn_Emailsenden.TabStop = False
        Me.btn_Emailsenden.Text = " senden"
        Me.btn_Emailsenden.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Emailsenden.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_Emailsenden.UseVisualStyleBackColor = False
        '
        'btn_Emailverwerfen
        '
        Me.btn_Emailverwerfen.BackColor = System.Drawing.Color.OrangeRed
        Me.btn_Emailverwerfen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_Emailverwerfen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_Emailverwerfen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Emailverwerfen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Emailverwerfen.ForeColor = System.Drawing.Color.White
        Me.btn_Emailverwerfen.Image = Global.TelreNo.My.Resources.Resources.icon_delete_rot_weisserhintergrund
        Me.btn_Emailverwerfen.Location = New System.Drawing.Point(966, 3)
        Me.btn_Emailverwerfen.Name = "btn_Emailverwerfen"
        Me.btn_Emailverwerfen.Size = New System.Drawing.Size(27, 45)
        Me.btn_Emailverwerfen.TabIndex = 314
        Me.btn_Emailverwerfen.TabStop = False
        Me.btn_Emailverwerfen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Emailverwerfen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_Emailverwerfen.UseVisualStyleBackColor = False
        '
        'textbox_NeuEmailbcc
        '
        Me.textbox_NeuEmailbcc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.textbox_NeuEmailbcc.Location = New System.Drawing.Point(321, 3)
        Me.textbox_NeuEmailbcc.MaxLength = 255
        Me.textbox_NeuEmailbcc.Name = "textbox_NeuEmailbcc"
        Me.textbox_NeuEmailbcc.Size = New System.Drawing.Size(177, 21)
        Me.textbox_NeuEmailbcc.TabIndex = 903
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Gray
        Me.Label30.Location = New System.Drawing.Point(280, 7)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(29, 13)
        Me.Label30.TabIndex = 312
        Me.Label30.Text = "Bcc:"
        '
        'textbox_NeuEmailcc
        '
        Me.textbox_NeuEmailcc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.textbox_NeuEmailcc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.textbox_NeuEmailcc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.textbox_NeuEmailcc.Location = New System.Drawing.Point(42, 27)
        Me.textbox_NeuEmailcc.MaxLength = 255
        Me.textbox_NeuEmailcc.Name = "textbox_NeuEmailcc"
        Me.textbox_NeuEmailcc.Size = New System.Drawing.Size(234, 21)
        Me.textbox_NeuEmailcc.TabIndex = 902
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Gray
        Me.Label26.Location = New System.Drawing.Point(0, 31)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(23, 13)
        Me.Label26.TabIndex = 310
        Me.Label26.Text = "Cc:"
        '
        'textbox_NeuEmailan
        '
        Me.textbox_NeuEmailan.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.textbox_NeuEmailan.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.textbox_NeuEmailan.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.textbox_NeuEmailan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.textbox_NeuEmailan.Location = New System.Drawing.Point(42, 3)
        Me.textbox_NeuEmailan.MaxLength = 255
        Me.textbox_NeuEmailan.Name = "textbox_NeuEmailan"
        Me.textbox_NeuEmailan.Size = New System.Drawing.Size(234, 21)
        Me.textbox_NeuEmailan.TabIndex = 901
        Me.textbox_NeuEmailan.Text = "info@firma.example"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Gray
        Me.Label23.Location = New System.Drawing.Point(0, 7)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(23, 13)
        Me.Label23.TabIndex = 308
        Me.Label23.Text = "An:"
        '
        'Panel_rundUmEmailListe
        '
        Me.Panel_rundUmEmailListe.BackColor = System.Drawing.Color.White
        Me.Panel_rundUmEmailListe.Controls.Add(Me.ListView_Emails)
        Me.Panel_rundUmEmailListe.Location = New System.Drawing.Point(22, 106)
        Me.Panel_rundUmEmailListe.Name = "Panel_rundUmEmailListe"
        Me.Panel_rundUmEmailListe.Size = New System.Drawing.Size(993, 236)
        Me.Panel_rundUmEmailListe.TabIndex = 307
        '
        'ListView_Emails
        '
        Me.ListView_Emails.AllowDrop = True
        Me.ListView_Emails.BackColor = System.Drawing.Color.White
        Me.ListView_Emails.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_Emails.ContextMenuStrip = Me.ContextMenuMailbox
        Me.ListView_Emails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_Emails.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListView_Emails.FullRowSelect = True
        Me.ListView_Emails.GridLines = True
        Me.ListView_Emails.HideSelection = False
        Me.ListView_Emails.Location = New System.Drawing.Point(183, 24)
        Me.ListView_Emails.MultiSelect = False
        Me.ListView_Emails.Name = "ListView_Emails"
        Me.ListView_Emails.ShowItemToolTips = True
        Me.ListView_Emails.Size = New System.Drawing.Size(591, 152)
        Me.ListView_Emails.TabIndex = 53
        Me.ListView_Emails.TabStop = False
        Me.ListView_Emails.UseCompatibleStateImageBehavior = False
        Me.ListView_Emails.View = System.Windows.Forms.View.Details
        '
        'ContextMenuMailbox
        '
        Me.ContextMenuMailbox.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.WeiterleitenToolStripMenuItem, Me.AntwortenToolStripMenuItem, Me.ArchivierenToolStripMenuItem, Me.LöschenToolStripMenuItem, Me.ToolStripSeparator6, Me.ToolStripMenuItem11, Me.ToolStripMenuItem12, Me.ToolStripSeparator10, Me.EmailDruckenToolStripMenuItem})
        Me.ContextMenuMailbox.Name = "ContextMenuMailbox"
        Me.ContextMenuMailbox.Size = New System.Drawing.Size(226, 192)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(225, 22)
        Me.ToolStripMenuItem2.Text = "neue Email"
        '
        'WeiterleitenToolStripMenuItem
        '
        Me.WeiterleitenToolStripMenuItem.Name = "WeiterleitenToolStripMenuItem"
        Me.WeiterleitenToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.WeiterleitenToolStripMenuItem.Text = "weiterleiten"
        '
        'AntwortenToolStripMenuItem
        '
        Me.AntwortenToolStripMenuItem.Name = "AntwortenToolStripMenuItem"
        Me.AntwortenToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.AntwortenToolStripMenuItem.Text = "antworten"
        '
        'ArchivierenToolStripMenuItem
        '
        Me.ArchivierenToolStripMenuItem.Name = "ArchivierenToolStripMenuItem"
        Me.ArchivierenToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.ArchivierenToolStripMenuItem.Text = "archivieren"
        '
        'LöschenToolStripMenuItem
        '
        Me.LöschenToolStripMenuItem.Name = "LöschenToolStripMenuItem"
        Me.LöschenToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.LöschenToolStripMenuItem.Text = "löschen"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(222, 6)
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(225, 22)
        Me.ToolStripMenuItem11.Text = "Email Liste als CSV speichern"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(225, 22)
        Me.ToolStripMenuItem12.Text = "Email Liste drucken"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(222, 6)
        '
        'EmailDruckenToolStripMenuItem
        '
        Me.EmailDruckenToolStripMenuItem.Name = "EmailDruckenToolStripMenuItem"
        Me.EmailDruckenToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.EmailDruckenToolStripMenuItem.Text = "Email drucken"
        '
        'lbl_EmailAbsender
        '
        Me.lbl_EmailAbsender.AutoSize = True
        Me.lbl_EmailAbsender.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_EmailAbsender.ForeColor = System.Drawing.Color.Black
        Me.lbl_EmailAbsender.Location = New System.Drawing.Point(88, 415)
        Me.lbl_EmailAbsender.Name = "lbl_EmailAbsender"
        Me.lbl_EmailAbsender.Size = New System.Drawing.Size(128, 13)
        Me.lbl_EmailAbsender.TabIndex = 324
        Me.lbl_EmailAbsender.Text = "Absendername + Adresse"
        '
        'lbl_EmailBetreff
        '
        Me.lbl_EmailBetreff.AutoSize = True
        Me.lbl_EmailBetreff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_EmailBetreff.ForeColor = System.Drawing.Color.Black
        Me.lbl_EmailBetreff.Location = New System.Drawing.Point(88, 396)
        Me.lbl_EmailBetreff.Name = "lbl_EmailBetreff"
        Me.lbl_EmailBetreff.Size = New System.Drawing.Size(53, 15)
        Me.lbl_EmailBetreff.TabIndex = 323
        Me.lbl_EmailBetreff.Text = "Betreff:"
        '
        'lbl_Gesendetamvon
        '
        Me.lbl_Gesendetamvon.AutoSize = True
        Me.lbl_Gesendetamvon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Gesendetamvon.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Gesendetamvon.Location = New System.Drawing.Point(88, 431)
        Me.lbl_Gesendetamvon.Name = "lbl_Gesendetamvon"
        Me.lbl_Gesendetamvon.Size = New System.Drawing.Size(56, 13)
        Me.lbl_Gesendetamvon.TabIndex = 322
        Me.lbl_Gesendetamvon.Text = "Gesendet:"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.ForeColor = System.Drawing.Color.Gray
        Me.Label141.Location = New System.Drawing.Point(22, 431)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(56, 13)
        Me.Label141.TabIndex = 321
        Me.Label141.Text = "Gesendet:"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.ForeColor = System.Drawing.Color.Gray
        Me.Label135.Location = New System.Drawing.Point(22, 415)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(55, 13)
        Me.Label135.TabIndex = 320
        Me.Label135.Text = "Absender:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Gray
        Me.Label27.Location = New System.Drawing.Point(22, 399)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(41, 13)
        Me.Label27.TabIndex = 319
        Me.Label27.Text = "Betreff:"
        '
        'Panel_RundUmEmailInhalt
        '
        Me.Panel_RundUmEmailInhalt.BackColor = System.Drawing.Color.White
        Me.Panel_RundUmEmailInhalt.Controls.Add(Me.RichTextBox_EmailText)
        Me.Panel_RundUmEmailInhalt.Location = New System.Drawing.Point(22, 452)
        Me.Panel_RundUmEmailInhalt.Name = "Panel_RundUmEmailInhalt"
        Me.Panel_RundUmEmailInhalt.Size = New System.Drawing.Size(990, 236)
        Me.Panel_RundUmEmailInhalt.TabIndex = 317
        '
        'RichTextBox_EmailText
        '
        Me.RichTextBox_EmailText.BackColor = System.Drawing.Color.White
        Me.RichTextBox_EmailText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_EmailText.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox_EmailText.Location = New System.Drawing.Point(36, 15)
        Me.RichTextBox_EmailText.Name = "RichTextBox_EmailText"
        Me.RichTextBox_EmailText.Size = New System.Drawing.Size(555, 208)
        Me.RichTextBox_EmailText.TabIndex = 220
        Me.RichTextBox_EmailText.TabStop = False
        Me.RichTextBox_EmailText.Text = "Email Text"
        '
        'lbl_MailboxZweitTitel
        '
        Me.lbl_MailboxZweitTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lbl_MailboxZweitTitel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_MailboxZweitTitel.Location = New System.Drawing.Point(501, 14)
        Me.lbl_MailboxZweitTitel.Name = "lbl_MailboxZweitTitel"
        Me.lbl_MailboxZweitTitel.Size = New System.Drawing.Size(513, 14)
        Me.lbl_MailboxZweitTitel.TabIndex = 312
        Me.lbl_MailboxZweitTitel.Text = "Mailboxname [MailboxEmail]"
        Me.lbl_MailboxZweitTitel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel_MailboxQuer1
        '
        Me.Panel_MailboxQuer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel_MailboxQuer1.Location = New System.Drawing.Point(0, 382)
        Me.Panel_MailboxQuer1.Name = "Panel_MailboxQuer1"
        Me.Panel_MailboxQuer1.Size = New System.Drawing.Size(1200, 6)
        Me.Panel_MailboxQuer1.TabIndex = 309
        '
        'btn_EmailarchivierenoderUndo
        '
        Me.btn_EmailarchivierenoderUndo.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_EmailarchivierenoderUndo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_EmailarchivierenoderUndo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_EmailarchivierenoderUndo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_EmailarchivierenoderUndo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_EmailarchivierenoderUndo.ForeColor = System.Drawing.Color.White
        Me.btn_EmailarchivierenoderUndo.Location = New System.Drawing.Point(118, 347)
        Me.btn_EmailarchivierenoderUndo.Name = "btn_EmailarchivierenoderUndo"
        Me.btn_EmailarchivierenoderUndo.Size = New System.Drawing.Size(116, 26)
        Me.btn_EmailarchivierenoderUndo.TabIndex = 290
        Me.btn_EmailarchivierenoderUndo.TabStop = False
        Me.btn_EmailarchivierenoderUndo.Text = "archivieren"
        Me.btn_EmailarchivierenoderUndo.UseVisualStyleBackColor = False
        '
        'btn_Papierkorbleeren
        '
        Me.btn_Papierkorbleeren.BackColor = System.Drawing.Color.OrangeRed
        Me.btn_Papierkorbleeren.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_Papierkorbleeren.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_Papierkorbleeren.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Papierkorbleeren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Papierkorbleeren.ForeColor = System.Drawing.Color.White
        Me.btn_Papierkorbleeren.Image = Global.TelreNo.My.Resources.Resources.icon_delete_rot_weisserhintergrund
        Me.btn_Papierkorbleeren.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Papierkorbleeren.Location = New System.Drawing.Point(237, 347)
        Me.btn_Papierkorbleeren.Name = "btn_Papierkorbleeren"
        Me.btn_Papierkorbleeren.Size = New System.Drawing.Size(135, 26)
        Me.btn_Papierkorbleeren.TabIndex = 292
        Me.btn_Papierkorbleeren.TabStop = False
        Me.btn_Papierkorbleeren.Text = "  Papierkorb leeren"
        Me.btn_Papierkorbleeren.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Papierkorbleeren.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_Papierkorbleeren.UseVisualStyleBackColor = False
        Me.btn_Papierkorbleeren.Visible = False
        '
        'lbl_MailboxUntertitel
        '
        Me.lbl_MailboxUntertitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MailboxUntertitel.ForeColor = System.Drawing.Color.LimeGreen
        Me.lbl_MailboxUntertitel.Location = New System.Drawing.Point(18, 45)
        Me.lbl_MailboxUntertitel.Name = "lbl_MailboxUntertitel"
        Me.lbl_MailboxUntertitel.Size = New System.Drawing.Size(762, 26)
        Me.lbl_MailboxUntertitel.TabIndex = 291
        Me.lbl_MailboxUntertitel.Text = "0 ungelesene Emails"
        '
        'lbl_AnzahlEmailsInListe
        '
        Me.lbl_AnzahlEmailsInListe.AutoSize = True
        Me.lbl_AnzahlEmailsInListe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AnzahlEmailsInListe.ForeColor = System.Drawing.Color.Gray
        Me.lbl_AnzahlEmailsInListe.Location = New System.Drawing.Point(268, 83)
        Me.lbl_AnzahlEmailsInListe.Name = "lbl_AnzahlEmailsInListe"
        Me.lbl_AnzahlEmailsInListe.Size = New System.Drawing.Size(46, 13)
        Me.lbl_AnzahlEmailsInListe.TabIndex = 289
        Me.lbl_AnzahlEmailsInListe.Text = "0 Emails"
        '
        'btn_NeueEmailverfassen
        '
        Me.btn_NeueEmailverfassen.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NeueEmailverfassen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NeueEmailverfassen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_NeueEmailverfassen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_NeueEmailverfassen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NeueEmailverfassen.ForeColor = System.Drawing.Color.White
        Me.btn_NeueEmailverfassen.Location = New System.Drawing.Point(909, 347)
        Me.btn_NeueEmailverfassen.Name = "btn_NeueEmailverfassen"
        Me.btn_NeueEmailverfassen.Size = New System.Drawing.Size(105, 26)
        Me.btn_NeueEmailverfassen.TabIndex = 288
        Me.btn_NeueEmailverfassen.TabStop = False
        Me.btn_NeueEmailverfassen.Text = "neue Email"
        Me.btn_NeueEmailverfassen.UseVisualStyleBackColor = False
        '
        'btn_PFPapierkorb
        '
        Me.btn_PFPapierkorb.AllowDrop = True
        Me.btn_PFPapierkorb.BackColor = System.Drawing.Color.White
        Me.btn_PFPapierkorb.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_PFPapierkorb.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_PFPapierkorb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_PFPapierkorb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PFPapierkorb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_PFPapierkorb.Location = New System.Drawing.Point(129, 76)
        Me.btn_PFPapierkorb.Name = "btn_PFPapierkorb"
        Me.btn_PFPapierkorb.Size = New System.Drawing.Size(105, 26)
        Me.btn_PFPapierkorb.TabIndex = 285
        Me.btn_PFPapierkorb.TabStop = False
        Me.btn_PFPapierkorb.Text = "Papierkorb"
        Me.btn_PFPapierkorb.UseVisualStyleBackColor = False
        '
        'btn_PFArchiv
        '
        Me.btn_PFArchiv.AllowDrop = True
        Me.btn_PFArchiv.BackColor = System.Drawing.Color.White
        Me.btn_PFArchiv.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_PFArchiv.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_PFArchiv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_PFArchiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PFArchiv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_PFArchiv.Location = New System.Drawing.Point(365, 13)
        Me.btn_PFArchiv.Name = "btn_PFArchiv"
        Me.btn_PFArchiv.Size = New System.Drawing.Size(105, 26)
        Me.btn_PFArchiv.TabIndex = 284
        Me.btn_PFArchiv.TabStop = False
        Me.btn_PFArchiv.Text = "Archiv"
        Me.btn_PFArchiv.UseVisualStyleBackColor = False
        Me.btn_PFArchiv.Visible = False
        '
        'btn_PFPostausgang
        '
        Me.btn_PFPostausgang.AllowDrop = True
        Me.btn_PFPostausgang.BackColor = System.Drawing.Color.White
        Me.btn_PFPostausgang.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_PFPostausgang.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_PFPostausgang.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_PFPostausgang.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PFPostausgang.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_PFPostausgang.Location = New System.Drawing.Point(22, 76)
        Me.btn_PFPostausgang.Name = "btn_PFPostausgang"
        Me.btn_PFPostausgang.Size = New System.Drawing.Size(105, 26)
        Me.btn_PFPostausgang.TabIndex = 283
        Me.btn_PFPostausgang.TabStop = False
        Me.btn_PFPostausgang.Text = "Gesendete"
        Me.btn_PFPostausgang.UseVisualStyleBackColor = False
        '
        'btn_PFPosteingang
        '
        Me.btn_PFPosteingang.AllowDrop = True
        Me.btn_PFPosteingang.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_PFPosteingang.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_PFPosteingang.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_PFPosteingang.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_PFPosteingang.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PFPosteingang.ForeColor = System.Drawing.Color.White
        Me.btn_PFPosteingang.Location = New System.Drawing.Point(254, 13)
        Me.btn_PFPosteingang.Name = "btn_PFPosteingang"
        Me.btn_PFPosteingang.Size = New System.Drawing.Size(105, 26)
        Me.btn_PFPosteingang.TabIndex = 282
        Me.btn_PFPosteingang.TabStop = False
        Me.btn_PFPosteingang.Text = "Posteingang"
        Me.btn_PFPosteingang.UseVisualStyleBackColor = False
        Me.btn_PFPosteingang.Visible = False
        '
        'btn_EmailLoeschen
        '
        Me.btn_EmailLoeschen.BackColor = System.Drawing.Color.OrangeRed
        Me.btn_EmailLoeschen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_EmailLoeschen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_EmailLoeschen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_EmailLoeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_EmailLoeschen.ForeColor = System.Drawing.Color.White
        Me.btn_EmailLoeschen.Image = Global.TelreNo.My.Resources.Resources.icon_delete_rot_weisserhintergrund
        Me.btn_EmailLoeschen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_EmailLoeschen.Location = New System.Drawing.Point(22, 347)
        Me.btn_EmailLoeschen.Name = "btn_EmailLoeschen"
        Me.btn_EmailLoeschen.Size = New System.Drawing.Size(93, 26)
        Me.btn_EmailLoeschen.TabIndex = 273
        Me.btn_EmailLoeschen.TabStop = False
        Me.btn_EmailLoeschen.Text = "  löschen"
        Me.btn_EmailLoeschen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_EmailLoeschen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_EmailLoeschen.UseVisualStyleBackColor = False
        '
        'lbl_MailboxPanelTitel
        '
        Me.lbl_MailboxPanelTitel.AutoSize = True
        Me.lbl_MailboxPanelTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MailboxPanelTitel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_MailboxPanelTitel.Location = New System.Drawing.Point(16, 14)
        Me.lbl_MailboxPanelTitel.Name = "lbl_MailboxPanelTitel"
        Me.lbl_MailboxPanelTitel.Size = New System.Drawing.Size(106, 31)
        Me.lbl_MailboxPanelTitel.TabIndex = 0
        Me.lbl_MailboxPanelTitel.Text = "Mailbox"
    End Sub

End Class
