Partial Class frm_Einstellungen
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Einstellungen))
        '
        'textbox_EmailPOP3Server
        '
        Me.textbox_EmailPOP3Server.Name = "textbox_EmailPOP3Server"
        Me.textbox_EmailPOP3Server.Size = New System.Drawing.Size(214, 20)
        Me.textbox_EmailPOP3Server.TabIndex = 80
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Gray
        Me.Label60.Location = New System.Drawing.Point(15, 236)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(78, 13)
        Me.Label60.TabIndex = 79
        Me.Label60.Text = "Serveradresse:"
        '
        'textbox_EmailAdresse
        '
        Me.textbox_EmailAdresse.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.textbox_EmailAdresse.Location = New System.Drawing.Point(187, 66)
        Me.textbox_EmailAdresse.Name = "textbox_EmailAdresse"
        Me.textbox_EmailAdresse.Size = New System.Drawing.Size(214, 20)
        Me.textbox_EmailAdresse.TabIndex = 78
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Gray
        Me.Label56.Location = New System.Drawing.Point(15, 69)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(80, 13)
        Me.Label56.TabIndex = 77
        Me.Label56.Text = "E-Mail-Adresse:"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label55.Location = New System.Drawing.Point(15, 22)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(133, 13)
        Me.Label55.TabIndex = 76
        Me.Label55.Text = "Benutzerinformationen"
        '
        'textbox_EmailName
        '
        Me.textbox_EmailName.BackColor = System.Drawing.Color.White
        Me.textbox_EmailName.Location = New System.Drawing.Point(187, 42)
        Me.textbox_EmailName.Name = "textbox_EmailName"
        Me.textbox_EmailName.Size = New System.Drawing.Size(214, 20)
        Me.textbox_EmailName.TabIndex = 75
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Gray
        Me.Label54.Location = New System.Drawing.Point(15, 45)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(89, 13)
        Me.Label54.TabIndex = 74
        Me.Label54.Text = "Ihr Name / Firma:"
        '
        'checkbox_EmailKennwortspeichern
        '
        Me.checkbox_EmailKennwortspeichern.AutoSize = True
        Me.checkbox_EmailKennwortspeichern.Checked = True
        Me.checkbox_EmailKennwortspeichern.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkbox_EmailKennwortspeichern.Enabled = False
        Me.checkbox_EmailKennwortspeichern.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.checkbox_EmailKennwortspeichern.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.checkbox_EmailKennwortspeichern.Location = New System.Drawing.Point(639, 211)
        Me.checkbox_EmailKennwortspeichern.Name = "checkbox_EmailKennwortspeichern"
        Me.checkbox_EmailKennwortspeichern.Size = New System.Drawing.Size(117, 17)
        Me.checkbox_EmailKennwortspeichern.TabIndex = 14
        Me.checkbox_EmailKennwortspeichern.Text = "Kennwort speichern"
        Me.checkbox_EmailKennwortspeichern.UseVisualStyleBackColor = True
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label84.Location = New System.Drawing.Point(907, 167)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(86, 13)
        Me.Label84.TabIndex = 324
        Me.Label84.Text = "Mailbox Inhalt"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(16, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(159, 31)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Email Setup"
        '
        'Panel_onlineshopsetup
        '
        Me.Panel_onlineshopsetup.AutoScroll = True
        Me.Panel_onlineshopsetup.BackColor = System.Drawing.Color.White
        Me.Panel_onlineshopsetup.Controls.Add(Me.ProgressBar_Upload)
        Me.Panel_onlineshopsetup.Controls.Add(Me.lbl_UploadFortschritt)
        Me.Panel_onlineshopsetup.Controls.Add(Me.Button_Shop24JSONExport)
        Me.Panel_onlineshopsetup.Controls.Add(Me.Button_Shop24ArtLoeschen)
        Me.Panel_onlineshopsetup.Controls.Add(Me.Label5_shop24artlabel)
        Me.Panel_onlineshopsetup.Controls.Add(Me.TextBox_Shop24Artikelnummer)
        Me.Panel_onlineshopsetup.Controls.Add(Me.Label_Shop24Anleitung)
        Me.Panel_onlineshopsetup.Controls.Add(Me.Panel_WIX_Exporteinstellungen)
        Me.Panel_onlineshopsetup.Controls.Add(Me.btn_OSFTPFreigeben)
        Me.Panel_onlineshopsetup.Controls.Add(Me.PanelFTPZugang)
        Me.Panel_onlineshopsetup.Controls.Add(Me.Label100)
        Me.Panel_onlineshopsetup.Controls.Add(Me.Panel11)
        Me.Panel_onlineshopsetup.Controls.Add(Me.Label98)
        Me.Panel_onlineshopsetup.Controls.Add(Me.Label99)
        Me.Panel_onlineshopsetup.Controls.Add(Me.Panel9)
        Me.Panel_onlineshopsetup.Controls.Add(Me.Panel3_PreiseUndLagerStandShop)
        Me.Panel_onlineshopsetup.Location = New System.Drawing.Point(218, 88)
        Me.Panel_onlineshopsetup.Name = "Panel_onlineshopsetup"
        Me.Panel_onlineshopsetup.Size = New System.Drawing.Size(242, 366)
        Me.Panel_onlineshopsetup.TabIndex = 88
        Me.Panel_onlineshopsetup.Visible = False
        '
        'ProgressBar_Upload
        '
        Me.ProgressBar_Upload.Location = New System.Drawing.Point(30, 601)
        Me.ProgressBar_Upload.Name = "ProgressBar_Upload"
        Me.ProgressBar_Upload.Size = New System.Drawing.Size(573, 10)
        Me.ProgressBar_Upload.TabIndex = 401
        Me.ProgressBar_Upload.Visible = False
        '
        'lbl_UploadFortschritt
        '
        Me.lbl_UploadFortschritt.AutoSize = True
        Me.lbl_UploadFortschritt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_UploadFortschritt.ForeColor = System.Drawing.Color.Gray
        Me.lbl_UploadFortschritt.Location = New System.Drawing.Point(29, 582)
        Me.lbl_UploadFortschritt.Name = "lbl_UploadFortschritt"
        Me.lbl_UploadFortschritt.Size = New System.Drawing.Size(0, 13)
        Me.lbl_UploadFortschritt.TabIndex = 400
        Me.lbl_UploadFortschritt.Visible = False
        '
        'Button_Shop24JSONExport
        '
        Me.Button_Shop24JSONExport.AllowDrop = True
        Me.Button_Shop24JSONExport.BackColor = System.Drawing.Color.LimeGreen
        Me.Button_Shop24JSONExport.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_Shop24JSONExport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Button_Shop24JSONExport.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Shop24JSONExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Shop24JSONExport.ForeColor = System.Drawing.Color.White
        Me.Button_Shop24JSONExport.Location = New System.Drawing.Point(30, 544)
        Me.Button_Shop24JSONExport.Name = "Button_Shop24JSONExport"
        Me.Button_Shop24JSONExport.Size = New System.Drawing.Size(576, 26)
        Me.Button_Shop24JSONExport.TabIndex = 399
        Me.Button_Shop24JSONExport.Text = "JSON Artikelexport durchführen und am Desktop speichern"
        Me.Button_Shop24JSONExport.UseVisualStyleBackColor = False
        '
        'Button_Shop24ArtLoeschen
        '
        Me.Button_Shop24ArtLoeschen.BackColor = System.Drawing.Color.OrangeRed
        Me.Button_Shop24ArtLoeschen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_Shop24ArtLoeschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Shop24ArtLoeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Shop24ArtLoeschen.ForeColor = System.Drawing.Color.White
        Me.Button_Shop24ArtLoeschen.Location = New System.Drawing.Point(325, 510)
        Me.Button_Shop24ArtLoeschen.Name = "Button_Shop24ArtLoeschen"
        Me.Button_Shop24ArtLoeschen.Size = New System.Drawing.Size(281, 26)
        Me.Button_Shop24ArtLoeschen.TabIndex = 398
        Me.Button_Shop24ArtLoeschen.Text = "Artikel im Shop löschen"
        Me.Button_Shop24ArtLoeschen.UseVisualStyleBackColor = False
        '
        'Label5_shop24artlabel
        '
        Me.Label5_shop24artlabel.AutoSize = True
        Me.Label5_shop24artlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5_shop24artlabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5_shop24artlabel.Location = New System.Drawing.Point(27, 517)
        Me.Label5_shop24artlabel.Name = "Label5_shop24artlabel"
        Me.Label5_shop24artlabel.Size = New System.Drawing.Size(76, 13)
        Me.Label5_shop24artlabel.TabIndex = 397
        Me.Label5_shop24artlabel.Text = "Artikelnummer:"
        '
        'TextBox_Shop24Artikelnummer
        '
        Me.TextBox_Shop24Artikelnummer.Location = New System.Drawing.Point(116, 514)
        Me.TextBox_Shop24Artikelnummer.Name = "TextBox_Shop24Artikelnummer"
        Me.TextBox_Shop24Artikelnummer.Size = New System.Drawing.Size(203, 20)
        Me.TextBox_Shop24Artikelnummer.TabIndex = 396
        '
        'Label_Shop24Anleitung
        '
        Me.Label_Shop24Anleitung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Shop24Anleitung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label_Shop24Anleitung.Location = New System.Drawing.Point(27, 274)
        Me.Label_Shop24Anleitung.Name = "Label_Shop24Anleitung"
        Me.Label_Shop24Anleitung.Size = New System.Drawing.Size(579, 232)
        Me.Label_Shop24Anleitung.TabIndex = 395
        Me.Label_Shop24Anleitung.Text = resources.GetString("Label_Shop24Anleitung.Text")
        Me.Label_Shop24Anleitung.Visible = False
        '
        'Panel_WIX_Exporteinstellungen
        '
        Me.Panel_WIX_Exporteinstellungen.Controls.Add(Me.PictureBox8)
        Me.Panel_WIX_Exporteinstellungen.Controls.Add(Me.LinkLabel1)
        Me.Panel_WIX_Exporteinstellungen.Controls.Add(Me.LinkLabel_wix)
        Me.Panel_WIX_Exporteinstellungen.Controls.Add(Me.PictureBox5)
        Me.Panel_WIX_Exporteinstellungen.Controls.Add(Me.Label_Artikelexport)
        Me.Panel_WIX_Exporteinstellungen.Controls.Add(Me.Label225)
        Me.Panel_WIX_Exporteinstellungen.Controls.Add(Me.Label221)
        Me.Panel_WIX_Exporteinstellungen.Controls.Add(Me.Label220)
        Me.Panel_WIX_Exporteinstellungen.Controls.Add(Me.TextBox_WIX_BilderURL)
        Me.Panel_WIX_Exporteinstellungen.Controls.Add(Me.Label219)
        Me.Panel_WIX_Exporteinstellungen.Controls.Add(Me.Label218)
        Me.Panel_WIX_Exporteinstellungen.Controls.Add(Me.Label217)
        Me.Panel_WIX_Exporteinstellungen.Controls.Add(Me.Button_WIX_CSV_Export)
        Me.Panel_WIX_Exporteinstellungen.Controls.Add(Me.Label222)
        Me.Panel_WIX_Exporteinstellungen.Controls.Add(Me.Label223)
        Me.Panel_WIX_Exporteinstellungen.Controls.Add(Me.CheckBox_WIX_ExakteStueckzahlen)
        Me.Panel_WIX_Exporteinstellungen.Controls.Add(Me.Label224)
        Me.Panel_WIX_Exporteinstellungen.Controls.Add(Me.CheckBox_WIX_OutOfStock)
        Me.Panel_WIX_Exporteinstellungen.Controls.Add(Me.CheckBox_WIX_Verfuegbarkeiten)
        Me.Panel_WIX_Exporteinstellungen.Controls.Add(Me.CheckBox_WIX_Bruttopreise)
        Me.Panel_WIX_Exporteinstellungen.Location = New System.Drawing.Point(1088, 4)
        Me.Panel_WIX_Exporteinstellungen.Name = "Panel_WIX_Exporteinstellungen"
        Me.Panel_WIX_Exporteinstellungen.Size = New System.Drawing.Size(408, 646)
        Me.Panel_WIX_Exporteinstellungen.TabIndex = 394
        Me.Panel_WIX_Exporteinstellungen.Visible = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = My.Resources.Resources.woo
        Me.PictureBox8.Location = New System.Drawing.Point(114, 57)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(194, 54)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox8.TabIndex = 351
        Me.PictureBox8.TabStop = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(170, 112)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(99, 13)
        Me.LinkLabel1.TabIndex = 350
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "woocommerce.com"
        '
        'LinkLabel_wix
        '
        Me.LinkLabel_wix.AutoSize = True
        Me.LinkLabel_wix.Location = New System.Drawing.Point(316, 112)
        Me.LinkLabel_wix.Name = "LinkLabel_wix"
        Me.LinkLabel_wix.Size = New System.Drawing.Size(72, 13)
        Me.LinkLabel_wix.TabIndex = 349
        Me.LinkLabel_wix.TabStop = True
        Me.LinkLabel_wix.Text = "www.wix.com"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.wixlogo
        Me.PictureBox5.Location = New System.Drawing.Point(311, 60)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(95, 47)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 348
        Me.PictureBox5.TabStop = False
        '
        'Label_Artikelexport
        '
        Me.Label_Artikelexport.AutoSize = True
        Me.Label_Artikelexport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Artikelexport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label_Artikelexport.Location = New System.Drawing.Point(19, 582)
        Me.Label_Artikelexport.Name = "Label_Artikelexport"
        Me.Label_Artikelexport.Size = New System.Drawing.Size(144, 13)
        Me.Label_Artikelexport.TabIndex = 347
        Me.Label_Artikelexport.Text = "Upload Fortschrittsanzeige ..."
        '
        'Label225
        '
        Me.Label225.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label225.ForeColor = System.Drawing.Color.Red
        Me.Label225.Location = New System.Drawing.Point(19, 495)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(362, 62)
        Me.Label225.TabIndex = 346
        Me.Label225.Text = resources.GetString("Label225.Text")
        '
        'Label221
        '
        Me.Label221.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label221.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label221.Location = New System.Drawing.Point(19, 397)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(362, 96)
        Me.Label221.TabIndex = 345
        Me.Label221.Text = resources.GetString("Label221.Text")
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label220.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label220.Location = New System.Drawing.Point(19, 344)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(209, 13)
        Me.Label220.TabIndex = 344
        Me.Label220.Text = "WWW-URL auf die der FTP-Zugang zeigt:"
        '
        'TextBox_WIX_BilderURL
        '
        Me.TextBox_WIX_BilderURL.Location = New System.Drawing.Point(22, 362)
        Me.TextBox_WIX_BilderURL.Name = "TextBox_WIX_BilderURL"
        Me.TextBox_WIX_BilderURL.Size = New System.Drawing.Size(359, 20)
        Me.TextBox_WIX_BilderURL.TabIndex = 329
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label219.ForeColor = System.Drawing.Color.Gray
        Me.Label219.Location = New System.Drawing.Point(16, 294)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(168, 31)
        Me.Label219.TabIndex = 321
        Me.Label219.Text = "Produktfotos"
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label218.ForeColor = System.Drawing.Color.Gray
        Me.Label218.Location = New System.Drawing.Point(15, 151)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(165, 31)
        Me.Label218.TabIndex = 320
        Me.Label218.Text = "Lagerstände"
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label217.ForeColor = System.Drawing.Color.Gray
        Me.Label217.Location = New System.Drawing.Point(11, 77)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(91, 31)
        Me.Label217.TabIndex = 319
        Me.Label217.Text = "Preise"
        '
        'Button_WIX_CSV_Export
        '
        Me.Button_WIX_CSV_Export.AllowDrop = True
        Me.Button_WIX_CSV_Export.BackColor = System.Drawing.Color.LimeGreen
        Me.Button_WIX_CSV_Export.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_WIX_CSV_Export.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Button_WIX_CSV_Export.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_WIX_CSV_Export.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_WIX_CSV_Export.ForeColor = System.Drawing.Color.White
        Me.Button_WIX_CSV_Export.Location = New System.Drawing.Point(14, 605)
        Me.Button_WIX_CSV_Export.Name = "Button_WIX_CSV_Export"
        Me.Button_WIX_CSV_Export.Size = New System.Drawing.Size(377, 26)
        Me.Button_WIX_CSV_Export.TabIndex = 314
        Me.Button_WIX_CSV_Export.Text = "CSV-Datei für den WIX / WOO Produktimport erstellen"
        Me.Button_WIX_CSV_Export.UseVisualStyleBackColor = False
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label222.ForeColor = System.Drawing.Color.Gray
        Me.Label222.Location = New System.Drawing.Point(11, 13)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(252, 31)
        Me.Label222.TabIndex = 318
        Me.Label222.Text = "Exporteinstellungen"
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label223.ForeColor = System.Drawing.Color.Gray
        Me.Label223.Location = New System.Drawing.Point(19, 218)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(18, 13)
        Me.Label223.TabIndex = 25
        Me.Label223.Text = "∟"
        '
        'CheckBox_WIX_ExakteStueckzahlen
        '
        Me.CheckBox_WIX_ExakteStueckzahlen.AutoSize = True
        Me.CheckBox_WIX_ExakteStueckzahlen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_WIX_ExakteStueckzahlen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_WIX_ExakteStueckzahlen.Location = New System.Drawing.Point(41, 238)
        Me.CheckBox_WIX_ExakteStueckzahlen.Name = "CheckBox_WIX_ExakteStueckzahlen"
        Me.CheckBox_WIX_ExakteStueckzahlen.Size = New System.Drawing.Size(173, 17)
        Me.CheckBox_WIX_ExakteStueckzahlen.TabIndex = 24
        Me.CheckBox_WIX_ExakteStueckzahlen.Text = "Exakte Stückzahlen exportieren"
        Me.CheckBox_WIX_ExakteStueckzahlen.UseVisualStyleBackColor = True
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label224.ForeColor = System.Drawing.Color.Gray
        Me.Label224.Location = New System.Drawing.Point(19, 239)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(18, 13)
        Me.Label224.TabIndex = 21
        Me.Label224.Text = "∟"
        '
        'CheckBox_WIX_OutOfStock
        '
        Me.CheckBox_WIX_OutOfStock.AutoSize = True
        Me.CheckBox_WIX_OutOfStock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_WIX_OutOfStock.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_WIX_OutOfStock.Location = New System.Drawing.Point(41, 218)
        Me.CheckBox_WIX_OutOfStock.Name = "CheckBox_WIX_OutOfStock"
        Me.CheckBox_WIX_OutOfStock.Size = New System.Drawing.Size(276, 17)
        Me.CheckBox_WIX_OutOfStock.TabIndex = 14
        Me.CheckBox_WIX_OutOfStock.Text = "OutOfStock senden wenn Lagerstände niedriger als 1"
        Me.CheckBox_WIX_OutOfStock.UseVisualStyleBackColor = True
        '
        'CheckBox_WIX_Verfuegbarkeiten
        '
        Me.CheckBox_WIX_Verfuegbarkeiten.AutoSize = True
        Me.CheckBox_WIX_Verfuegbarkeiten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_WIX_Verfuegbarkeiten.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_WIX_Verfuegbarkeiten.Location = New System.Drawing.Point(21, 196)
        Me.CheckBox_WIX_Verfuegbarkeiten.Name = "CheckBox_WIX_Verfuegbarkeiten"
        Me.CheckBox_WIX_Verfuegbarkeiten.Size = New System.Drawing.Size(314, 17)
        Me.CheckBox_WIX_Verfuegbarkeiten.TabIndex = 13
        Me.CheckBox_WIX_Verfuegbarkeiten.Text = "Verfügbarkeiten exportieren (andernfalls alle Artikel ""InStock"")"
        Me.CheckBox_WIX_Verfuegbarkeiten.UseVisualStyleBackColor = True
        '
        'CheckBox_WIX_Bruttopreise
        '
        Me.CheckBox_WIX_Bruttopreise.AutoSize = True
        Me.CheckBox_WIX_Bruttopreise.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_WIX_Bruttopreise.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_WIX_Bruttopreise.Location = New System.Drawing.Point(21, 118)
        Me.CheckBox_WIX_Bruttopreise.Name = "CheckBox_WIX_Bruttopreise"
        Me.CheckBox_WIX_Bruttopreise.Size = New System.Drawing.Size(134, 17)
        Me.CheckBox_WIX_Bruttopreise.TabIndex = 11
        Me.CheckBox_WIX_Bruttopreise.Text = "Bruttopreise exportieren"
        Me.CheckBox_WIX_Bruttopreise.UseVisualStyleBackColor = True
        '
        'btn_OSFTPFreigeben
        '
        Me.btn_OSFTPFreigeben.BackColor = System.Drawing.Color.White
        Me.btn_OSFTPFreigeben.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_OSFTPFreigeben.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_OSFTPFreigeben.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_OSFTPFreigeben.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_OSFTPFreigeben.Location = New System.Drawing.Point(456, 55)
        Me.btn_OSFTPFreigeben.Name = "btn_OSFTPFreigeben"
        Me.btn_OSFTPFreigeben.Size = New System.Drawing.Size(151, 21)
        Me.btn_OSFTPFreigeben.TabIndex = 393
        Me.btn_OSFTPFreigeben.Text = "Funktion freigeben"
        Me.btn_OSFTPFreigeben.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_OSFTPFreigeben.UseVisualStyleBackColor = False
        '
        'PanelFTPZugang
        '
        Me.PanelFTPZugang.Controls.Add(Me.TextBox_Shop24Berechtigung)
        Me.PanelFTPZugang.Controls.Add(Me.Label_Shop24Berechtigung)
        Me.PanelFTPZugang.Controls.Add(Me.TextBox_Shop24UploadURL)
        Me.PanelFTPZugang.Controls.Add(Me.Label_Shop24Hinweis)
        Me.PanelFTPZugang.Controls.Add(Me.TextBox_OSLogin)
        Me.PanelFTPZugang.Controls.Add(Me.Label107)
        Me.PanelFTPZugang.Controls.Add(Me.TextBox_OSPasswort)
        Me.PanelFTPZugang.Controls.Add(Me.Label106)
        Me.PanelFTPZugang.Controls.Add(Me.TextBox_OSFTPServer)
        Me.PanelFTPZugang.Controls.Add(Me.Label105)
        Me.PanelFTPZugang.Controls.Add(Me.TextBox_OSURL)
        Me.PanelFTPZugang.Controls.Add(Me.Label104)
        Me.PanelFTPZugang.Location = New System.Drawing.Point(24, 84)
        Me.PanelFTPZugang.Name = "PanelFTPZugang"
        Me.PanelFTPZugang.Size = New System.Drawing.Size(589, 90)
        Me.PanelFTPZugang.TabIndex = 349
        '
        'TextBox_Shop24Berechtigung
        '
        Me.TextBox_Shop24Berechtigung.Enabled = False
        Me.TextBox_Shop24Berechtigung.Location = New System.Drawing.Point(454, 56)
        Me.TextBox_Shop24Berechtigung.Name = "TextBox_Shop24Berechtigung"
        Me.TextBox_Shop24Berechtigung.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_Shop24Berechtigung.Size = New System.Drawing.Size(128, 20)
        Me.TextBox_Shop24Berechtigung.TabIndex = 349
        '
        'Label_Shop24Berechtigung
        '
        Me.Label_Shop24Berechtigung.AutoSize = True
        Me.Label_Shop24Berechtigung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Shop24Berechtigung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label_Shop24Berechtigung.Location = New System.Drawing.Point(375, 58)
        Me.Label_Shop24Berechtigung.Name = "Label_Shop24Berechtigung"
        Me.Label_Shop24Berechtigung.Size = New System.Drawing.Size(73, 13)
        Me.Label_Shop24Berechtigung.TabIndex = 348
        Me.Label_Shop24Berechtigung.Text = "Berechtigung:"
        '
        'TextBox_Shop24UploadURL
        '
        Me.TextBox_Shop24UploadURL.Enabled = False
        Me.TextBox_Shop24UploadURL.Location = New System.Drawing.Point(454, 29)
        Me.TextBox_Shop24UploadURL.Name = "TextBox_Shop24UploadURL"
        Me.TextBox_Shop24UploadURL.Size = New System.Drawing.Size(128, 20)
        Me.TextBox_Shop24UploadURL.TabIndex = 347
        '
        'Label_Shop24Hinweis
        '
        Me.Label_Shop24Hinweis.AutoSize = True
        Me.Label_Shop24Hinweis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Shop24Hinweis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label_Shop24Hinweis.Location = New System.Drawing.Point(375, 33)
        Me.Label_Shop24Hinweis.Name = "Label_Shop24Hinweis"
        Me.Label_Shop24Hinweis.Size = New System.Drawing.Size(61, 13)
        Me.Label_Shop24Hinweis.TabIndex = 346
        Me.Label_Shop24Hinweis.Text = "RAW URL:"
        '
        'TextBox_OSLogin
        '
        Me.TextBox_OSLogin.Enabled = False
        Me.TextBox_OSLogin.Location = New System.Drawing.Point(92, 55)
        Me.TextBox_OSLogin.Name = "TextBox_OSLogin"
        Me.TextBox_OSLogin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_OSLogin.Size = New System.Drawing.Size(96, 20)
        Me.TextBox_OSLogin.TabIndex = 344
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label107.Location = New System.Drawing.Point(3, 58)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(36, 13)
        Me.Label107.TabIndex = 343
        Me.Label107.Text = "Login:"
        '
        'TextBox_OSPasswort
        '
        Me.TextBox_OSPasswort.Enabled = False
        Me.TextBox_OSPasswort.Location = New System.Drawing.Point(256, 56)
        Me.TextBox_OSPasswort.Name = "TextBox_OSPasswort"
        Me.TextBox_OSPasswort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_OSPasswort.Size = New System.Drawing.Size(100, 20)
        Me.TextBox_OSPasswort.TabIndex = 342
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label106.Location = New System.Drawing.Point(194, 58)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(53, 13)
        Me.Label106.TabIndex = 341
        Me.Label106.Text = "Passwort:"
        '
        'TextBox_OSFTPServer
        '
        Me.TextBox_OSFTPServer.Enabled = False
        Me.TextBox_OSFTPServer.Location = New System.Drawing.Point(92, 29)
        Me.TextBox_OSFTPServer.Name = "TextBox_OSFTPServer"
        Me.TextBox_OSFTPServer.Size = New System.Drawing.Size(264, 20)
        Me.TextBox_OSFTPServer.TabIndex = 340
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label105.Location = New System.Drawing.Point(3, 33)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(64, 13)
        Me.Label105.TabIndex = 339
        Me.Label105.Text = "FTP-Server:"
        '
        'TextBox_OSURL
        '
        Me.TextBox_OSURL.Location = New System.Drawing.Point(92, 3)
        Me.TextBox_OSURL.Name = "TextBox_OSURL"
        Me.TextBox_OSURL.Size = New System.Drawing.Size(490, 20)
        Me.TextBox_OSURL.TabIndex = 338
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label104.Location = New System.Drawing.Point(3, 6)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(81, 13)
        Me.Label104.TabIndex = 337
        Me.Label104.Text = "Webshop URL:"
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.Red
        Me.Label100.Location = New System.Drawing.Point(23, 198)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(592, 71)
        Me.Label100.TabIndex = 322
        Me.Label100.Text = resources.GetString("Label100.Text")
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel11.Location = New System.Drawing.Point(617, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(6, 650)
        Me.Panel11.TabIndex = 322
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.Gray
        Me.Label98.Location = New System.Drawing.Point(23, 18)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(405, 31)
        Me.Label98.TabIndex = 320
        Me.Label98.Text = "Onlineshop Servereinstellungen "
        '
        'Label99
        '
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label99.Location = New System.Drawing.Point(26, 55)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(354, 20)
        Me.Label99.TabIndex = 321
        Me.Label99.Text = "FTP-Zugangsparameter und Shop-URL"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel9.Location = New System.Drawing.Point(0, 179)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(621, 6)
        Me.Panel9.TabIndex = 319
        '
        'Panel3_PreiseUndLagerStandShop
        '
        Me.Panel3_PreiseUndLagerStandShop.Location = New System.Drawing.Point(625, 4)
        Me.Panel3_PreiseUndLagerStandShop.Name = "Panel3_PreiseUndLagerStandShop"
        Me.Panel3_PreiseUndLagerStandShop.Size = New System.Drawing.Size(408, 646)
        Me.Panel3_PreiseUndLagerStandShop.TabIndex = 317
        '
        'Panel_fiscalmodul
        '
        Me.Panel_fiscalmodul.AutoScroll = True
        Me.Panel_fiscalmodul.BackColor = System.Drawing.Color.White
        Me.Panel_fiscalmodul.Controls.Add(Me.WebBrowser1)
        Me.Panel_fiscalmodul.Controls.Add(Me.Label108)
        Me.Panel_fiscalmodul.Controls.Add(Me.Label170)
        Me.Panel_fiscalmodul.Controls.Add(Me.Label15)
        Me.Panel_fiscalmodul.Controls.Add(Me.btn_Startbeleg)
        Me.Panel_fiscalmodul.Controls.Add(Me.btn_EFSTAProtokoll)
        Me.Panel_fiscalmodul.Controls.Add(Me.btn_EFRBACKUP)
        Me.Panel_fiscalmodul.Controls.Add(Me.Panel_RundUmFiscalBelegNachdruck)
        Me.Panel_fiscalmodul.Controls.Add(Me.Label182)
        Me.Panel_fiscalmodul.Controls.Add(Me.Label181)
        Me.Panel_fiscalmodul.Controls.Add(Me.Label180)
        Me.Panel_fiscalmodul.Controls.Add(Me.Label179)
        Me.Panel_fiscalmodul.Controls.Add(Me.TextBox_Admin)
        Me.Panel_fiscalmodul.Controls.Add(Me.btn_Finanzexport)
        Me.Panel_fiscalmodul.Controls.Add(Me.btn_Nullbeleg)
        Me.Panel_fiscalmodul.Controls.Add(Me.btn_statetest)
        Me.Panel_fiscalmodul.Controls.Add(Me.Label154)
        Me.Panel_fiscalmodul.Controls.Add(Me.CheckBox_EFSTAverwenden)
        Me.Panel_fiscalmodul.Controls.Add(Me.Label151)
        Me.Panel_fiscalmodul.Controls.Add(Me.Label155)
        Me.Panel_fiscalmodul.Controls.Add(Me.TextBox_Kassennummer)
        Me.Panel_fiscalmodul.Controls.Add(Me.LinkLabel_EFSTADienst)
        Me.Panel_fiscalmodul.Controls.Add(Me.CheckBox_StatusFenster)
        Me.Panel_fiscalmodul.Controls.Add(Me.TextBox_EFSTA_IP)
        Me.Panel_fiscalmodul.Controls.Add(Me.Panel17)
        Me.Panel_fiscalmodul.Controls.Add(Me.PictureBox7)
        Me.Panel_fiscalmodul.Controls.Add(Me.Label13)
        Me.Panel_fiscalmodul.Location = New System.Drawing.Point(586, 454)
        Me.Panel_fiscalmodul.Name = "Panel_fiscalmodul"
        Me.Panel_fiscalmodul.Size = New System.Drawing.Size(483, 355)
        Me.Panel_fiscalmodul.TabIndex = 81
        Me.Panel_fiscalmodul.Visible = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(3, 334)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(1028, 313)
        Me.WebBrowser1.TabIndex = 343
        Me.WebBrowser1.Url = New System.Uri("", System.UriKind.Relative)
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.ForeColor = System.Drawing.Color.Red
        Me.Label108.Location = New System.Drawing.Point(22, 283)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(461, 13)
        Me.Label108.TabIndex = 341
        Me.Label108.Text = "Nicht vergessen: In den Zahlarten das Flag ""EFSTA"" bei den entsprechenden Zahlarte" & _
    "n setzen!"
        '
        'Label170
        '
        Me.Label170.ForeColor = System.Drawing.Color.Gray
        Me.Label170.Location = New System.Drawing.Point(19, 398)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(681, 34)
        Me.Label170.TabIndex = 340
        Me.Label170.Text = "Die Konfiguration der KassSichV ist ausschließlich durch einen autorisierten torlevia" & _
    ".at Software Techniker möglich!"
        Me.Label170.Visible = False
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.Color.Gray
        Me.Label15.Location = New System.Drawing.Point(20, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(537, 30)
        Me.Label15.TabIndex = 338
        Me.Label15.Text = "Die Konfiguration der technischen Sicherheitseinrichtung ist ausschließlich durch " & _
    "einen autorisierten torlevia.at Software Techniker möglich!"
        '
        'btn_Startbeleg
        '
        Me.btn_Startbeleg.BackColor = System.Drawing.Color.White
        Me.btn_Startbeleg.Enabled = False
        Me.btn_Startbeleg.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Startbeleg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Startbeleg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Startbeleg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Startbeleg.Location = New System.Drawing.Point(342, 128)
        Me.btn_Startbeleg.Name = "btn_Startbeleg"
        Me.btn_Startbeleg.Size = New System.Drawing.Size(141, 27)
        Me.btn_Startbeleg.TabIndex = 325
        Me.btn_Startbeleg.Text = "Startbeleg"
        Me.btn_Startbeleg.UseVisualStyleBackColor = False
        '
        'btn_EFSTAProtokoll
        '
        Me.btn_EFSTAProtokoll.BackColor = System.Drawing.Color.White
        Me.btn_EFSTAProtokoll.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_EFSTAProtokoll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_EFSTAProtokoll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_EFSTAProtokoll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_EFSTAProtokoll.Location = New System.Drawing.Point(342, 158)
        Me.btn_EFSTAProtokoll.Name = "btn_EFSTAProtokoll"
        Me.btn_EFSTAProtokoll.Size = New System.Drawing.Size(141, 27)
        Me.btn_EFSTAProtokoll.TabIndex = 324
        Me.btn_EFSTAProtokoll.Text = "JSON Export DEP"
        Me.btn_EFSTAProtokoll.UseVisualStyleBackColor = False
        '
        'btn_EFRBACKUP
        '
        Me.btn_EFRBACKUP.BackColor = System.Drawing.Color.White
        Me.btn_EFRBACKUP.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_EFRBACKUP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_EFRBACKUP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_EFRBACKUP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_EFRBACKUP.Location = New System.Drawing.Point(342, 190)
        Me.btn_EFRBACKUP.Name = "btn_EFRBACKUP"
        Me.btn_EFRBACKUP.Size = New System.Drawing.Size(141, 27)
        Me.btn_EFRBACKUP.TabIndex = 322
        Me.btn_EFRBACKUP.Text = "EFR Backup"
        Me.btn_EFRBACKUP.UseVisualStyleBackColor = False
        '
        'Panel_RundUmFiscalBelegNachdruck
        '
        Me.Panel_RundUmFiscalBelegNachdruck.BackColor = System.Drawing.Color.White
        Me.Panel_RundUmFiscalBelegNachdruck.Controls.Add(Me.ListView_Fiscalbelege)
        Me.Panel_RundUmFiscalBelegNachdruck.Location = New System.Drawing.Point(598, 84)
        Me.Panel_RundUmFiscalBelegNachdruck.Name = "Panel_RundUmFiscalBelegNachdruck"
        Me.Panel_RundUmFiscalBelegNachdruck.Size = New System.Drawing.Size(417, 187)
        Me.Panel_RundUmFiscalBelegNachdruck.TabIndex = 337
        '
        'ListView_Fiscalbelege
        '
        Me.ListView_Fiscalbelege.BackColor = System.Drawing.Color.White
        Me.ListView_Fiscalbelege.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_Fiscalbelege.FullRowSelect = True
        Me.ListView_Fiscalbelege.GridLines = True
        Me.ListView_Fiscalbelege.HideSelection = False
        Me.ListView_Fiscalbelege.Location = New System.Drawing.Point(17, 47)
        Me.ListView_Fiscalbelege.Name = "ListView_Fiscalbelege"
        Me.ListView_Fiscalbelege.ShowItemToolTips = True
        Me.ListView_Fiscalbelege.Size = New System.Drawing.Size(253, 89)
        Me.ListView_Fiscalbelege.TabIndex = 34
        Me.ListView_Fiscalbelege.TabStop = False
        Me.ListView_Fiscalbelege.UseCompatibleStateImageBehavior = False
        Me.ListView_Fiscalbelege.View = System.Windows.Forms.View.Details
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.ForeColor = System.Drawing.Color.Gray
        Me.Label182.Location = New System.Drawing.Point(595, 64)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(135, 13)
        Me.Label182.TabIndex = 336
        Me.Label182.Text = "Fiscalbelege nachdrucken:"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.ForeColor = System.Drawing.Color.Gray
        Me.Label181.Location = New System.Drawing.Point(22, 457)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(54, 13)
        Me.Label181.TabIndex = 335
        Me.Label181.Text = "folgt 2020"
        Me.Label181.Visible = False
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.ForeColor = System.Drawing.Color.Gray
        Me.Label180.Location = New System.Drawing.Point(17, 362)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(457, 31)
        Me.Label180.TabIndex = 334
        Me.Label180.Text = "Fiscalmodul Deutschland KassSichV"
        Me.Label180.Visible = False
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.ForeColor = System.Drawing.Color.Gray
        Me.Label179.Location = New System.Drawing.Point(19, 103)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(74, 13)
        Me.Label179.TabIndex = 332
        Me.Label179.Text = "Adminzugang:"
        '
        'TextBox_Admin
        '
        Me.TextBox_Admin.Location = New System.Drawing.Point(193, 102)
        Me.TextBox_Admin.MaxLength = 10
        Me.TextBox_Admin.Name = "TextBox_Admin"
        Me.TextBox_Admin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_Admin.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_Admin.TabIndex = 333
        Me.TextBox_Admin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_Finanzexport
        '
        Me.btn_Finanzexport.BackColor = System.Drawing.Color.OrangeRed
        Me.btn_Finanzexport.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Finanzexport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Finanzexport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Finanzexport.ForeColor = System.Drawing.Color.White
        Me.btn_Finanzexport.Location = New System.Drawing.Point(342, 221)
        Me.btn_Finanzexport.Name = "btn_Finanzexport"
        Me.btn_Finanzexport.Size = New System.Drawing.Size(250, 26)
        Me.btn_Finanzexport.TabIndex = 331
        Me.btn_Finanzexport.Text = "Finanzexport"
        Me.btn_Finanzexport.UseVisualStyleBackColor = False
        '
        'btn_Nullbeleg
        '
        Me.btn_Nullbeleg.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_Nullbeleg.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Nullbeleg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Nullbeleg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Nullbeleg.ForeColor = System.Drawing.Color.White
        Me.btn_Nullbeleg.Location = New System.Drawing.Point(487, 128)
        Me.btn_Nullbeleg.Name = "btn_Nullbeleg"
        Me.btn_Nullbeleg.Size = New System.Drawing.Size(105, 89)
        Me.btn_Nullbeleg.TabIndex = 328
        Me.btn_Nullbeleg.Text = "Startbeleg" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nullbeleg" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Monatsbeleg" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Jahresbeleg"
        Me.btn_Nullbeleg.UseVisualStyleBackColor = False
        '
        'btn_statetest
        '
        Me.btn_statetest.BackColor = System.Drawing.Color.White
        Me.btn_statetest.Enabled = False
        Me.btn_statetest.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_statetest.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_statetest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_statetest.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_statetest.Location = New System.Drawing.Point(193, 208)
        Me.btn_statetest.Name = "btn_statetest"
        Me.btn_statetest.Size = New System.Drawing.Size(142, 40)
        Me.btn_statetest.TabIndex = 327
        Me.btn_statetest.Text = "Register prüfen"
        Me.btn_statetest.UseVisualStyleBackColor = False
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.ForeColor = System.Drawing.Color.Gray
        Me.Label154.Location = New System.Drawing.Point(19, 132)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(164, 13)
        Me.Label154.TabIndex = 121
        Me.Label154.Text = "IP-Adresse (Standard: 127.0.0.1):"
        '
        'CheckBox_EFSTAverwenden
        '
        Me.CheckBox_EFSTAverwenden.AutoSize = True
        Me.CheckBox_EFSTAverwenden.Enabled = False
        Me.CheckBox_EFSTAverwenden.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_EFSTAverwenden.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_EFSTAverwenden.Location = New System.Drawing.Point(193, 254)
        Me.CheckBox_EFSTAverwenden.Name = "CheckBox_EFSTAverwenden"
        Me.CheckBox_EFSTAverwenden.Size = New System.Drawing.Size(125, 17)
        Me.CheckBox_EFSTAverwenden.TabIndex = 95
        Me.CheckBox_EFSTAverwenden.Text = "EFSTA aktivieren"
        Me.CheckBox_EFSTAverwenden.UseVisualStyleBackColor = True
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.ForeColor = System.Drawing.Color.Gray
        Me.Label151.Location = New System.Drawing.Point(19, 187)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(129, 13)
        Me.Label151.TabIndex = 112
        Me.Label151.Text = "Filial- und Kassennummer:"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.ForeColor = System.Drawing.Color.Gray
        Me.Label155.Location = New System.Drawing.Point(19, 159)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(120, 13)
        Me.Label155.TabIndex = 126
        Me.Label155.Text = "EFR Webservice (Link):"
        '
        'TextBox_Kassennummer
        '
        Me.TextBox_Kassennummer.Enabled = False
        Me.TextBox_Kassennummer.Location = New System.Drawing.Point(193, 183)
        Me.TextBox_Kassennummer.MaxLength = 20
        Me.TextBox_Kassennummer.Name = "TextBox_Kassennummer"
        Me.TextBox_Kassennummer.Size = New System.Drawing.Size(142, 20)
        Me.TextBox_Kassennummer.TabIndex = 115
        Me.TextBox_Kassennummer.Text = "1"
        Me.TextBox_Kassennummer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LinkLabel_EFSTADienst
        '
        Me.LinkLabel_EFSTADienst.Location = New System.Drawing.Point(192, 158)
        Me.LinkLabel_EFSTADienst.Name = "LinkLabel_EFSTADienst"
        Me.LinkLabel_EFSTADienst.Size = New System.Drawing.Size(203, 21)
        Me.LinkLabel_EFSTADienst.TabIndex = 125
        Me.LinkLabel_EFSTADienst.TabStop = True
        Me.LinkLabel_EFSTADienst.Text = "http://127.0.0.1:5618/config"
        '
        'CheckBox_StatusFenster
        '
        Me.CheckBox_StatusFenster.AutoSize = True
        Me.CheckBox_StatusFenster.Enabled = False
        Me.CheckBox_StatusFenster.Location = New System.Drawing.Point(341, 254)
        Me.CheckBox_StatusFenster.Name = "CheckBox_StatusFenster"
        Me.CheckBox_StatusFenster.Size = New System.Drawing.Size(125, 17)
        Me.CheckBox_StatusFenster.TabIndex = 120
        Me.CheckBox_StatusFenster.Text = "EFSTA Statusfenster"
        Me.CheckBox_StatusFenster.UseVisualStyleBackColor = True
        '
        'TextBox_EFSTA_IP
        '
        Me.TextBox_EFSTA_IP.Enabled = False
        Me.TextBox_EFSTA_IP.Location = New System.Drawing.Point(193, 129)
        Me.TextBox_EFSTA_IP.MaxLength = 20
        Me.TextBox_EFSTA_IP.Name = "TextBox_EFSTA_IP"
        Me.TextBox_EFSTA_IP.Size = New System.Drawing.Size(142, 20)
        Me.TextBox_EFSTA_IP.TabIndex = 122
        Me.TextBox_EFSTA_IP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel17.Location = New System.Drawing.Point(0, 326)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(1034, 6)
        Me.Panel17.TabIndex = 311
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.Image = My.Resources.Resources.EFSTALogo
        Me.PictureBox7.Location = New System.Drawing.Point(22, 218)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(142, 48)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 139
        Me.PictureBox7.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(16, 28)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(373, 31)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Fiscalmodul Österreich RKSV"
        '
        'Panel_importexport
        '
        Me.Panel_importexport.AutoScroll = True
        Me.Panel_importexport.BackColor = System.Drawing.Color.White
        Me.Panel_importexport.Controls.Add(Me.CheckBox_AutomatischeSicherung)
        Me.Panel_importexport.Controls.Add(Me.Label_Sicherungspfad)
        Me.Panel_importexport.Controls.Add(Me.Btn_SicherungspfadAendern)
        Me.Panel_importexport.Controls.Add(Me.Label5)
        Me.Panel_importexport.Controls.Add(Me.lbl_nochImportMinuten)
        Me.Panel_importexport.Controls.Add(Me.ProgressBar_CSVImport)
        Me.Panel_importexport.Controls.Add(Me.Label194)
        Me.Panel_importexport.Controls.Add(Me.ComboBox_Trennzeichen)
        Me.Panel_importexport.Controls.Add(Me.lbl_Importstatus)
        Me.Panel_importexport.Controls.Add(Me.CheckBox_AlteDatenLoeschen)
        Me.Panel_importexport.Controls.Add(Me.btn_DatenImportieren)
        Me.Panel_importexport.Controls.Add(Me.TextBox_DatenfelderExtern)
        Me.Panel_importexport.Controls.Add(Me.Label188)
        Me.Panel_importexport.Controls.Add(Me.ComboBox_DatenfelderIntern)
        Me.Panel_importexport.Controls.Add(Me.Label172)
        Me.Panel_importexport.Controls.Add(Me.Panel_RundUmCSVImport)
        Me.Panel_importexport.Controls.Add(Me.btn_Kundenimport)
        Me.Panel_importexport.Controls.Add(Me.lbl_CSVImport)
        Me.Panel_importexport.Controls.Add(Me.btn_Artikelimport)
        Me.Panel_importexport.Controls.Add(Me.ProgressBar_Datensicherung)
        Me.Panel_importexport.Controls.Add(Me.lbl_datensicherung)
        Me.Panel_importexport.Controls.Add(Me.btn_Datensicherung)
        Me.Panel_importexport.Controls.Add(Me.Panel36)
        Me.Panel_importexport.Controls.Add(Me.Panel35)
        Me.Panel_importexport.Controls.Add(Me.Panel1)
        Me.Panel_importexport.Location = New System.Drawing.Point(542, 100)
        Me.Panel_importexport.Name = "Panel_importexport"
        Me.Panel_importexport.Size = New System.Drawing.Size(1053, 659)
        Me.Panel_importexport.TabIndex = 89
        Me.Panel_importexport.Visible = False
        '
        'CheckBox_AutomatischeSicherung
        '
        Me.CheckBox_AutomatischeSicherung.AutoSize = True
        Me.CheckBox_AutomatischeSicherung.BackColor = System.Drawing.Color.White
        Me.CheckBox_AutomatischeSicherung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_AutomatischeSicherung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_AutomatischeSicherung.Location = New System.Drawing.Point(252, 576)
        Me.CheckBox_AutomatischeSicherung.Name = "CheckBox_AutomatischeSicherung"
        Me.CheckBox_AutomatischeSicherung.Size = New System.Drawing.Size(137, 17)
        Me.CheckBox_AutomatischeSicherung.TabIndex = 356
        Me.CheckBox_AutomatischeSicherung.Text = "automatische Sicherung"
        Me.CheckBox_AutomatischeSicherung.UseVisualStyleBackColor = False
        '
        'Label_Sicherungspfad
        '
        Me.Label_Sicherungspfad.ForeColor = System.Drawing.Color.Gray
        Me.Label_Sicherungspfad.Location = New System.Drawing.Point(249, 578)
        Me.Label_Sicherungspfad.Name = "Label_Sicherungspfad"
        Me.Label_Sicherungspfad.Size = New System.Drawing.Size(747, 18)
        Me.Label_Sicherungspfad.TabIndex = 355
        Me.Label_Sicherungspfad.Text = "Sicherungspfad: //000.000.000.000/sicherung/erp2sicherung"
        Me.Label_Sicherungspfad.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Btn_SicherungspfadAendern
        '
        Me.Btn_SicherungspfadAendern.BackColor = System.Drawing.Color.White
        Me.Btn_SicherungspfadAendern.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Btn_SicherungspfadAendern.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_SicherungspfadAendern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_SicherungspfadAendern.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Btn_SicherungspfadAendern.Location = New System.Drawing.Point(252, 606)
        Me.Btn_SicherungspfadAendern.Name = "Btn_SicherungspfadAendern"
        Me.Btn_SicherungspfadAendern.Size = New System.Drawing.Size(218, 26)
        Me.Btn_SicherungspfadAendern.TabIndex = 354
        Me.Btn_SicherungspfadAendern.Text = "Sicherungspfad ändern ..."
        Me.Btn_SicherungspfadAendern.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(22, 567)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(205, 31)
        Me.Label5.TabIndex = 353
        Me.Label5.Text = "Datensicherung"
        '
        'lbl_nochImportMinuten
        '
        Me.lbl_nochImportMinuten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_nochImportMinuten.ForeColor = System.Drawing.Color.Gray
        Me.lbl_nochImportMinuten.Location = New System.Drawing.Point(491, 279)
        Me.lbl_nochImportMinuten.Name = "lbl_nochImportMinuten"
        Me.lbl_nochImportMinuten.Size = New System.Drawing.Size(503, 18)
        Me.lbl_nochImportMinuten.TabIndex = 352
        Me.lbl_nochImportMinuten.Text = "noch 0 Sekunden"
        Me.lbl_nochImportMinuten.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ProgressBar_CSVImport
        '
        Me.ProgressBar_CSVImport.ForeColor = System.Drawing.Color.Green
        Me.ProgressBar_CSVImport.Location = New System.Drawing.Point(342, 325)
        Me.ProgressBar_CSVImport.Name = "ProgressBar_CSVImport"
        Me.ProgressBar_CSVImport.Size = New System.Drawing.Size(475, 10)
        Me.ProgressBar_CSVImport.TabIndex = 351
        Me.ProgressBar_CSVImport.Value = 40
        Me.ProgressBar_CSVImport.Visible = False
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label194.ForeColor = System.Drawing.Color.Gray
        Me.Label194.Location = New System.Drawing.Point(836, 315)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(75, 13)
        Me.Label194.TabIndex = 350
        Me.Label194.Text = "Trennzeichen:"
        '
        'ComboBox_Trennzeichen
        '
        Me.ComboBox_Trennzeichen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_Trennzeichen.FormattingEnabled = True
        Me.ComboBox_Trennzeichen.Items.AddRange(New Object() {"auto", ";", ",", "TAB"})
        Me.ComboBox_Trennzeichen.Location = New System.Drawing.Point(917, 310)
    End Sub
End Class
