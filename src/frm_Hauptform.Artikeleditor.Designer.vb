Partial Class frm_Hauptform
    Inherits System.Windows.Forms.Form

    'WICHTIG: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart14()
        Me.Label124.TabIndex = 287
        Me.Label124.Text = "Mindestbestellung:"
        '
        'TextBox_NABestellnummer
        '
        Me.TextBox_NABestellnummer.Location = New System.Drawing.Point(886, 381)
        Me.TextBox_NABestellnummer.MaxLength = 50
        Me.TextBox_NABestellnummer.Multiline = True
        Me.TextBox_NABestellnummer.Name = "TextBox_NABestellnummer"
        Me.TextBox_NABestellnummer.Size = New System.Drawing.Size(133, 53)
        Me.TextBox_NABestellnummer.TabIndex = 286
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.Gray
        Me.Label123.Location = New System.Drawing.Point(784, 384)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(84, 39)
        Me.Label123.TabIndex = 285
        Me.Label123.Text = "Bestellnummer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "und Lieferanten-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Informationen:"
        '
        'ComboBox_NALieferant
        '
        Me.ComboBox_NALieferant.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_NALieferant.FormattingEnabled = True
        Me.ComboBox_NALieferant.Items.AddRange(New Object() {"kg", "Stück", "Set", "Karton", "Stunde", "Tonne", "Einheit"})
        Me.ComboBox_NALieferant.Location = New System.Drawing.Point(886, 356)
        Me.ComboBox_NALieferant.MaxLength = 255
        Me.ComboBox_NALieferant.Name = "ComboBox_NALieferant"
        Me.ComboBox_NALieferant.Size = New System.Drawing.Size(133, 21)
        Me.ComboBox_NALieferant.TabIndex = 284
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.Gray
        Me.Label122.Location = New System.Drawing.Point(784, 359)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(51, 13)
        Me.Label122.TabIndex = 283
        Me.Label122.Text = "Lieferant:"
        '
        'Panel_NAgrau3
        '
        Me.Panel_NAgrau3.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel_NAgrau3.Location = New System.Drawing.Point(0, 580)
        Me.Panel_NAgrau3.Name = "Panel_NAgrau3"
        Me.Panel_NAgrau3.Size = New System.Drawing.Size(1200, 6)
        Me.Panel_NAgrau3.TabIndex = 279
        '
        'checkbox_NAWebaktiv
        '
        Me.checkbox_NAWebaktiv.AutoSize = True
        Me.checkbox_NAWebaktiv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.checkbox_NAWebaktiv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.checkbox_NAWebaktiv.Location = New System.Drawing.Point(904, 501)
        Me.checkbox_NAWebaktiv.Name = "checkbox_NAWebaktiv"
        Me.checkbox_NAWebaktiv.Size = New System.Drawing.Size(115, 17)
        Me.checkbox_NAWebaktiv.TabIndex = 277
        Me.checkbox_NAWebaktiv.Text = "In Webshop zeigen"
        Me.checkbox_NAWebaktiv.UseVisualStyleBackColor = True
        '
        'TextBox_NAOnlineLagerstand
        '
        Me.TextBox_NAOnlineLagerstand.Location = New System.Drawing.Point(839, 528)
        Me.TextBox_NAOnlineLagerstand.MaxLength = 5
        Me.TextBox_NAOnlineLagerstand.Name = "TextBox_NAOnlineLagerstand"
        Me.TextBox_NAOnlineLagerstand.Size = New System.Drawing.Size(60, 20)
        Me.TextBox_NAOnlineLagerstand.TabIndex = 276
        Me.TextBox_NAOnlineLagerstand.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Gray
        Me.Label102.Location = New System.Drawing.Point(784, 530)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(49, 13)
        Me.Label102.TabIndex = 275
        Me.Label102.Text = "Bestand:"
        '
        'btn_NARTFloeschen
        '
        Me.btn_NARTFloeschen.BackColor = System.Drawing.Color.White
        Me.btn_NARTFloeschen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NARTFloeschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NARTFloeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NARTFloeschen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NARTFloeschen.Image = My.Resources.Resources.icon_delete_rot_weisserhintergrund
        Me.btn_NARTFloeschen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NARTFloeschen.Location = New System.Drawing.Point(210, 154)
        Me.btn_NARTFloeschen.Name = "btn_NARTFloeschen"
        Me.btn_NARTFloeschen.Size = New System.Drawing.Size(168, 21)
        Me.btn_NARTFloeschen.TabIndex = 266
        Me.btn_NARTFloeschen.Text = "RTF Formatierung löschen"
        Me.btn_NARTFloeschen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_NARTFloeschen.UseVisualStyleBackColor = False
        '
        'ComboBox_NAEinheit
        '
        Me.ComboBox_NAEinheit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_NAEinheit.FormattingEnabled = True
        Me.ComboBox_NAEinheit.Items.AddRange(New Object() {"kg", "Stück", "Set", "Karton", "Stunde", "Tonne", "Einheit"})
        Me.ComboBox_NAEinheit.Location = New System.Drawing.Point(886, 175)
        Me.ComboBox_NAEinheit.MaxLength = 255
        Me.ComboBox_NAEinheit.Name = "ComboBox_NAEinheit"
        Me.ComboBox_NAEinheit.Size = New System.Drawing.Size(133, 21)
        Me.ComboBox_NAEinheit.TabIndex = 271
        '
        'Panel_NAFarbe
        '
        Me.Panel_NAFarbe.BackColor = System.Drawing.Color.Red
        Me.Panel_NAFarbe.Location = New System.Drawing.Point(186, 154)
        Me.Panel_NAFarbe.Name = "Panel_NAFarbe"
        Me.Panel_NAFarbe.Size = New System.Drawing.Size(21, 21)
        Me.Panel_NAFarbe.TabIndex = 176
        '
        'TextBox_NAOnlineReihung
        '
        Me.TextBox_NAOnlineReihung.Location = New System.Drawing.Point(959, 527)
        Me.TextBox_NAOnlineReihung.MaxLength = 5
        Me.TextBox_NAOnlineReihung.Name = "TextBox_NAOnlineReihung"
        Me.TextBox_NAOnlineReihung.Size = New System.Drawing.Size(60, 20)
        Me.TextBox_NAOnlineReihung.TabIndex = 270
        Me.TextBox_NAOnlineReihung.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_NAUnderline
        '
        Me.btn_NAUnderline.BackColor = System.Drawing.Color.White
        Me.btn_NAUnderline.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NAUnderline.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NAUnderline.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NAUnderline.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NAUnderline.Location = New System.Drawing.Point(159, 154)
        Me.btn_NAUnderline.Name = "btn_NAUnderline"
        Me.btn_NAUnderline.Size = New System.Drawing.Size(24, 21)
        Me.btn_NAUnderline.TabIndex = 175
        Me.btn_NAUnderline.Text = "&u"
        Me.btn_NAUnderline.UseVisualStyleBackColor = False
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.Gray
        Me.Label118.Location = New System.Drawing.Point(784, 555)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(44, 13)
        Me.Label118.TabIndex = 269
        Me.Label118.Text = "Banner:"
        '
        'btn_NAitalic
        '
        Me.btn_NAitalic.BackColor = System.Drawing.Color.White
        Me.btn_NAitalic.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NAitalic.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NAitalic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NAitalic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NAitalic.Location = New System.Drawing.Point(133, 154)
        Me.btn_NAitalic.Name = "btn_NAitalic"
        Me.btn_NAitalic.Size = New System.Drawing.Size(24, 21)
        Me.btn_NAitalic.TabIndex = 174
        Me.btn_NAitalic.Text = "i"
        Me.btn_NAitalic.UseVisualStyleBackColor = False
        '
        'Panel_NAgrau2
        '
        Me.Panel_NAgrau2.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel_NAgrau2.Location = New System.Drawing.Point(0, 393)
        Me.Panel_NAgrau2.Name = "Panel_NAgrau2"
        Me.Panel_NAgrau2.Size = New System.Drawing.Size(770, 6)
        Me.Panel_NAgrau2.TabIndex = 268
        '
        'btn_NABold
        '
        Me.btn_NABold.BackColor = System.Drawing.Color.White
        Me.btn_NABold.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NABold.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NABold.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NABold.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NABold.Location = New System.Drawing.Point(107, 154)
        Me.btn_NABold.Name = "btn_NABold"
        Me.btn_NABold.Size = New System.Drawing.Size(24, 21)
        Me.btn_NABold.TabIndex = 173
        Me.btn_NABold.Text = "b"
        Me.btn_NABold.UseVisualStyleBackColor = False
        '
        'checkbox_NAgesperrt
        '
        Me.checkbox_NAgesperrt.AutoSize = True
        Me.checkbox_NAgesperrt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.checkbox_NAgesperrt.ForeColor = System.Drawing.Color.Red
        Me.checkbox_NAgesperrt.Location = New System.Drawing.Point(850, 52)
        Me.checkbox_NAgesperrt.Name = "checkbox_NAgesperrt"
        Me.checkbox_NAgesperrt.Size = New System.Drawing.Size(169, 17)
        Me.checkbox_NAgesperrt.TabIndex = 267
        Me.checkbox_NAgesperrt.Text = "Artikel für den Verkauf gesperrt"
        Me.checkbox_NAgesperrt.UseVisualStyleBackColor = True
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.Gray
        Me.Label120.Location = New System.Drawing.Point(567, 131)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(38, 13)
        Me.Label120.TabIndex = 263
        Me.Label120.Text = "WG 2:"
        '
        'ComboBox_NAWG1
        '
        Me.ComboBox_NAWG1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ComboBox_NAWG1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_NAWG1.FormattingEnabled = True
        Me.ComboBox_NAWG1.Location = New System.Drawing.Point(610, 103)
        Me.ComboBox_NAWG1.MaxLength = 255
        Me.ComboBox_NAWG1.Name = "ComboBox_NAWG1"
        Me.ComboBox_NAWG1.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox_NAWG1.TabIndex = 262
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.Gray
        Me.Label119.Location = New System.Drawing.Point(567, 106)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(38, 13)
        Me.Label119.TabIndex = 261
        Me.Label119.Text = "WG 1:"
        '
        'CheckBox_NALagerartikel
        '
        Me.CheckBox_NALagerartikel.AutoSize = True
        Me.CheckBox_NALagerartikel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_NALagerartikel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_NALagerartikel.Location = New System.Drawing.Point(886, 240)
        Me.CheckBox_NALagerartikel.Name = "CheckBox_NALagerartikel"
        Me.CheckBox_NALagerartikel.Size = New System.Drawing.Size(78, 17)
        Me.CheckBox_NALagerartikel.TabIndex = 260
        Me.CheckBox_NALagerartikel.Text = "Lagerartikel"
        Me.CheckBox_NALagerartikel.UseVisualStyleBackColor = True
        '
        'TextBox_NAMindestlagerstand
        '
        Me.TextBox_NAMindestlagerstand.Location = New System.Drawing.Point(886, 287)
        Me.TextBox_NAMindestlagerstand.MaxLength = 255
        Me.TextBox_NAMindestlagerstand.Name = "TextBox_NAMindestlagerstand"
        Me.TextBox_NAMindestlagerstand.Size = New System.Drawing.Size(133, 20)
        Me.TextBox_NAMindestlagerstand.TabIndex = 257
        Me.TextBox_NAMindestlagerstand.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.Gray
        Me.Label117.Location = New System.Drawing.Point(784, 290)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(96, 13)
        Me.Label117.TabIndex = 256
        Me.Label117.Text = "Mindestlagerstand:"
        '
        'TextBox_NALagerstand
        '
        Me.TextBox_NALagerstand.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox_NALagerstand.Location = New System.Drawing.Point(886, 263)
        Me.TextBox_NALagerstand.MaxLength = 255
        Me.TextBox_NALagerstand.Name = "TextBox_NALagerstand"
        Me.TextBox_NALagerstand.Size = New System.Drawing.Size(133, 20)
        Me.TextBox_NALagerstand.TabIndex = 255
        Me.TextBox_NALagerstand.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.ForeColor = System.Drawing.Color.Gray
        Me.Label116.Location = New System.Drawing.Point(784, 266)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(63, 13)
        Me.Label116.TabIndex = 254
        Me.Label116.Text = "Lagerstand:"
        '
        'TextBox_NAGewicht
        '
        Me.TextBox_NAGewicht.Location = New System.Drawing.Point(886, 200)
        Me.TextBox_NAGewicht.MaxLength = 255
        Me.TextBox_NAGewicht.Name = "TextBox_NAGewicht"
        Me.TextBox_NAGewicht.Size = New System.Drawing.Size(133, 20)
        Me.TextBox_NAGewicht.TabIndex = 253
        Me.TextBox_NAGewicht.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.Gray
        Me.Label115.Location = New System.Drawing.Point(784, 203)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(78, 13)
        Me.Label115.TabIndex = 252
        Me.Label115.Text = "Gewicht in KG:"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.Gray
        Me.Label114.Location = New System.Drawing.Point(784, 178)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(42, 13)
        Me.Label114.TabIndex = 250
        Me.Label114.Text = "Einheit:"
        '
        'PictureBox_ArtVonArtikeltext
        '
        Me.PictureBox_ArtVonArtikeltext.Image = My.Resources.Resources.Button_neuefunktionen
        Me.PictureBox_ArtVonArtikeltext.InitialImage = Nothing
        Me.PictureBox_ArtVonArtikeltext.Location = New System.Drawing.Point(86, 181)
        Me.PictureBox_ArtVonArtikeltext.Name = "PictureBox_ArtVonArtikeltext"
        Me.PictureBox_ArtVonArtikeltext.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_ArtVonArtikeltext.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_ArtVonArtikeltext.TabIndex = 249
        Me.PictureBox_ArtVonArtikeltext.TabStop = False
        '
        'Panel_NArundumArtikeltext
        '
        Me.Panel_NArundumArtikeltext.BackColor = System.Drawing.Color.White
        Me.Panel_NArundumArtikeltext.Controls.Add(Me.TextBox_Artikeltext)
        Me.Panel_NArundumArtikeltext.Controls.Add(Me.btn_ShowWebkurztext)
        Me.Panel_NArundumArtikeltext.Controls.Add(Me.RichTextBox_webkurztext)
        Me.Panel_NArundumArtikeltext.Controls.Add(Me.RichTextBox_webtext)
        Me.Panel_NArundumArtikeltext.Controls.Add(Me.btn_ShowWebtext)
        Me.Panel_NArundumArtikeltext.Controls.Add(Me.btn_ShowArtikelText)
        Me.Panel_NArundumArtikeltext.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_NArundumArtikeltext.Location = New System.Drawing.Point(107, 181)
        Me.Panel_NArundumArtikeltext.Name = "Panel_NArundumArtikeltext"
        Me.Panel_NArundumArtikeltext.Size = New System.Drawing.Size(643, 202)
        Me.Panel_NArundumArtikeltext.TabIndex = 248
        '
        'TextBox_Artikeltext
        '
        Me.TextBox_Artikeltext.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Artikeltext.Location = New System.Drawing.Point(13, 75)
        Me.TextBox_Artikeltext.MaxLength = 31000
        Me.TextBox_Artikeltext.Multiline = True
        Me.TextBox_Artikeltext.Name = "TextBox_Artikeltext"
        Me.TextBox_Artikeltext.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox_Artikeltext.Size = New System.Drawing.Size(133, 53)
        Me.TextBox_Artikeltext.TabIndex = 287
        '
        'btn_ShowWebkurztext
        '
        Me.btn_ShowWebkurztext.BackColor = System.Drawing.Color.White
        Me.btn_ShowWebkurztext.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ShowWebkurztext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_ShowWebkurztext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ShowWebkurztext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ShowWebkurztext.Image = My.Resources.Resources.internet_16
        Me.btn_ShowWebkurztext.Location = New System.Drawing.Point(615, 68)
        Me.btn_ShowWebkurztext.Name = "btn_ShowWebkurztext"
        Me.btn_ShowWebkurztext.Size = New System.Drawing.Size(24, 64)
        Me.btn_ShowWebkurztext.TabIndex = 175
        Me.btn_ShowWebkurztext.Text = "K"
        Me.btn_ShowWebkurztext.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.btn_ShowWebkurztext.UseVisualStyleBackColor = False
        '
        'RichTextBox_webkurztext
        '
        Me.RichTextBox_webkurztext.BackColor = System.Drawing.Color.White
        Me.RichTextBox_webkurztext.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_webkurztext.EnableAutoDragDrop = True
        Me.RichTextBox_webkurztext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox_webkurztext.Location = New System.Drawing.Point(385, 20)
        Me.RichTextBox_webkurztext.MaxLength = 255
        Me.RichTextBox_webkurztext.Name = "RichTextBox_webkurztext"
        Me.RichTextBox_webkurztext.Size = New System.Drawing.Size(134, 146)
        Me.RichTextBox_webkurztext.TabIndex = 174
        Me.RichTextBox_webkurztext.Text = "TXT webshop kurztext"
        '
        'RichTextBox_webtext
        '
        Me.RichTextBox_webtext.BackColor = System.Drawing.Color.White
        Me.RichTextBox_webtext.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_webtext.EnableAutoDragDrop = True
        Me.RichTextBox_webtext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox_webtext.Location = New System.Drawing.Point(202, 22)
        Me.RichTextBox_webtext.Name = "RichTextBox_webtext"
        Me.RichTextBox_webtext.Size = New System.Drawing.Size(134, 146)
        Me.RichTextBox_webtext.TabIndex = 173
        Me.RichTextBox_webtext.Text = "RTF webshop langtext"
        '
        'btn_ShowWebtext
        '
        Me.btn_ShowWebtext.BackColor = System.Drawing.Color.White
        Me.btn_ShowWebtext.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ShowWebtext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_ShowWebtext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ShowWebtext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ShowWebtext.Image = My.Resources.Resources.internet_16
        Me.btn_ShowWebtext.Location = New System.Drawing.Point(615, 134)
        Me.btn_ShowWebtext.Name = "btn_ShowWebtext"
        Me.btn_ShowWebtext.Size = New System.Drawing.Size(24, 64)
        Me.btn_ShowWebtext.TabIndex = 172
        Me.btn_ShowWebtext.Text = "L"
        Me.btn_ShowWebtext.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.btn_ShowWebtext.UseVisualStyleBackColor = False
        '
        'btn_ShowArtikelText
        '
        Me.btn_ShowArtikelText.BackColor = System.Drawing.Color.White
        Me.btn_ShowArtikelText.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ShowArtikelText.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_ShowArtikelText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ShowArtikelText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ShowArtikelText.Image = My.Resources.Resources.Button_neuefunktionen
        Me.btn_ShowArtikelText.Location = New System.Drawing.Point(615, 3)
        Me.btn_ShowArtikelText.Name = "btn_ShowArtikelText"
        Me.btn_ShowArtikelText.Size = New System.Drawing.Size(24, 64)
        Me.btn_ShowArtikelText.TabIndex = 171
        Me.btn_ShowArtikelText.UseVisualStyleBackColor = False
        '
        'Label_NAArtikeltext
        '
        Me.Label_NAArtikeltext.AutoSize = True
        Me.Label_NAArtikeltext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_NAArtikeltext.ForeColor = System.Drawing.Color.Gray
        Me.Label_NAArtikeltext.Location = New System.Drawing.Point(17, 182)
        Me.Label_NAArtikeltext.Name = "Label_NAArtikeltext"
        Me.Label_NAArtikeltext.Size = New System.Drawing.Size(56, 13)
        Me.Label_NAArtikeltext.TabIndex = 247
        Me.Label_NAArtikeltext.Text = "Artikeltext:"
        '
        'TextBox_NAGarantie
        '
        Me.TextBox_NAGarantie.Location = New System.Drawing.Point(886, 151)
        Me.TextBox_NAGarantie.MaxLength = 255
        Me.TextBox_NAGarantie.Name = "TextBox_NAGarantie"
        Me.TextBox_NAGarantie.Size = New System.Drawing.Size(133, 20)
        Me.TextBox_NAGarantie.TabIndex = 246
        Me.TextBox_NAGarantie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.Gray
        Me.Label94.Location = New System.Drawing.Point(784, 154)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(89, 13)
        Me.Label94.TabIndex = 245
        Me.Label94.Text = "Garantie Monate:"
        '
        'TextBox_NAEAN
        '
        Me.TextBox_NAEAN.Location = New System.Drawing.Point(356, 102)
        Me.TextBox_NAEAN.MaxLength = 255
        Me.TextBox_NAEAN.Name = "TextBox_NAEAN"
        Me.TextBox_NAEAN.Size = New System.Drawing.Size(190, 20)
        Me.TextBox_NAEAN.TabIndex = 244
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.Gray
        Me.Label93.Location = New System.Drawing.Point(318, 105)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(32, 13)
        Me.Label93.TabIndex = 243
        Me.Label93.Text = "EAN:"
        '
        'TextBox_NAHerstellernummer
        '
        Me.TextBox_NAHerstellernummer.Location = New System.Drawing.Point(886, 127)
        Me.TextBox_NAHerstellernummer.MaxLength = 255
        Me.TextBox_NAHerstellernummer.Name = "TextBox_NAHerstellernummer"
        Me.TextBox_NAHerstellernummer.Size = New System.Drawing.Size(133, 20)
        Me.TextBox_NAHerstellernummer.TabIndex = 242
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Gray
        Me.Label92.Location = New System.Drawing.Point(784, 130)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(91, 13)
        Me.Label92.TabIndex = 241
        Me.Label92.Text = "Herstellernummer:"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel11.Location = New System.Drawing.Point(765, 88)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(6, 495)
        Me.Panel11.TabIndex = 240
        '
        'TextBox_NABezeichnung
        '
        Me.TextBox_NABezeichnung.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox_NABezeichnung.Location = New System.Drawing.Point(107, 127)
        Me.TextBox_NABezeichnung.MaxLength = 255
        Me.TextBox_NABezeichnung.Name = "TextBox_NABezeichnung"
        Me.TextBox_NABezeichnung.Size = New System.Drawing.Size(439, 20)
        Me.TextBox_NABezeichnung.TabIndex = 207
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Gray
        Me.Label25.Location = New System.Drawing.Point(17, 129)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(72, 13)
        Me.Label25.TabIndex = 205
        Me.Label25.Text = "Bezeichnung:"
        '
        'TextBox_NAArtikelnummer
        '
        Me.TextBox_NAArtikelnummer.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox_NAArtikelnummer.Location = New System.Drawing.Point(148, 102)
        Me.TextBox_NAArtikelnummer.MaxLength = 255
        Me.TextBox_NAArtikelnummer.Name = "TextBox_NAArtikelnummer"
        Me.TextBox_NAArtikelnummer.Size = New System.Drawing.Size(157, 20)
        Me.TextBox_NAArtikelnummer.TabIndex = 206
        Me.TextBox_NAArtikelnummer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.Gray
        Me.Label91.Location = New System.Drawing.Point(105, 105)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(34, 13)
        Me.Label91.TabIndex = 204
        Me.Label91.Text = "ArtNr:"
        '
        'Panel_NAgrau1
        '
        Me.Panel_NAgrau1.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel_NAgrau1.Location = New System.Drawing.Point(0, 82)
        Me.Panel_NAgrau1.Name = "Panel_NAgrau1"
        Me.Panel_NAgrau1.Size = New System.Drawing.Size(1200, 6)
        Me.Panel_NAgrau1.TabIndex = 96
        '
        'lbl_NAArtikelnummer
        '
        Me.lbl_NAArtikelnummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NAArtikelnummer.ForeColor = System.Drawing.Color.LimeGreen
        Me.lbl_NAArtikelnummer.Location = New System.Drawing.Point(18, 45)
        Me.lbl_NAArtikelnummer.Name = "lbl_NAArtikelnummer"
        Me.lbl_NAArtikelnummer.Size = New System.Drawing.Size(175, 26)
        Me.lbl_NAArtikelnummer.TabIndex = 95
        Me.lbl_NAArtikelnummer.Text = "neu, ungespeichert"
        '
        'lbl_ArtikelBearbeitenTitel
        '
        Me.lbl_ArtikelBearbeitenTitel.AutoSize = True
        Me.lbl_ArtikelBearbeitenTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ArtikelBearbeitenTitel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_ArtikelBearbeitenTitel.Location = New System.Drawing.Point(16, 14)
        Me.lbl_ArtikelBearbeitenTitel.Name = "lbl_ArtikelBearbeitenTitel"
        Me.lbl_ArtikelBearbeitenTitel.Size = New System.Drawing.Size(171, 31)
        Me.lbl_ArtikelBearbeitenTitel.TabIndex = 0
        Me.lbl_ArtikelBearbeitenTitel.Text = "Neuer Artikel"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Panel_PDFAnsicht
        '
        Me.Panel_PDFAnsicht.BackColor = System.Drawing.Color.White
        Me.Panel_PDFAnsicht.Controls.Add(Me.lbl_Ausgabedrucker)
        Me.Panel_PDFAnsicht.Controls.Add(Me.lbl_PDFAnsichtUntertitel)
        Me.Panel_PDFAnsicht.Controls.Add(Me.Panel_PDFWerkzeuge)
        Me.Panel_PDFAnsicht.Controls.Add(Me.Panel_PDFRahmen)
        Me.Panel_PDFAnsicht.Controls.Add(Me.lbl_PDFAnsichttitel)
        Me.Panel_PDFAnsicht.Location = New System.Drawing.Point(365, 121)
        Me.Panel_PDFAnsicht.Name = "Panel_PDFAnsicht"
        Me.Panel_PDFAnsicht.Size = New System.Drawing.Size(166, 405)
        Me.Panel_PDFAnsicht.TabIndex = 79
        Me.Panel_PDFAnsicht.Visible = False
        '
        'lbl_Ausgabedrucker
        '
        Me.lbl_Ausgabedrucker.AutoSize = True
        Me.lbl_Ausgabedrucker.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ausgabedrucker.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Ausgabedrucker.Location = New System.Drawing.Point(470, 26)
        Me.lbl_Ausgabedrucker.Name = "lbl_Ausgabedrucker"
        Me.lbl_Ausgabedrucker.Size = New System.Drawing.Size(85, 13)
        Me.lbl_Ausgabedrucker.TabIndex = 96
        Me.lbl_Ausgabedrucker.Text = "Ausgabedrucker"
        '
        'lbl_PDFAnsichtUntertitel
        '
        Me.lbl_PDFAnsichtUntertitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PDFAnsichtUntertitel.ForeColor = System.Drawing.Color.LimeGreen
        Me.lbl_PDFAnsichtUntertitel.Location = New System.Drawing.Point(203, 20)
        Me.lbl_PDFAnsichtUntertitel.Name = "lbl_PDFAnsichtUntertitel"
        Me.lbl_PDFAnsichtUntertitel.Size = New System.Drawing.Size(242, 26)
        Me.lbl_PDFAnsichtUntertitel.TabIndex = 95
        Me.lbl_PDFAnsichtUntertitel.Text = "neu, ungespeichert"
        '
        'Panel_PDFWerkzeuge
        '
        Me.Panel_PDFWerkzeuge.BackColor = System.Drawing.Color.White
        Me.Panel_PDFWerkzeuge.Controls.Add(Me.CheckBox_Preisvorteilausblenden)
        Me.Panel_PDFWerkzeuge.Controls.Add(Me.CheckBox_DruckeFuss)
        Me.Panel_PDFWerkzeuge.Controls.Add(Me.CheckBox_DruckeKopf)
        Me.Panel_PDFWerkzeuge.Controls.Add(Me.btn_AuftragSpeichernLinks)
        Me.Panel_PDFWerkzeuge.Controls.Add(Me.btn_AuftragAbbrechenLinks)
        Me.Panel_PDFWerkzeuge.Controls.Add(Me.btn_PDFAufDesktop)
        Me.Panel_PDFWerkzeuge.Controls.Add(Me.Label154)
        Me.Panel_PDFWerkzeuge.Controls.Add(Me.btn_PDFAnsichtInstantLieferschein)
        Me.Panel_PDFWerkzeuge.Controls.Add(Me.Label152)
        Me.Panel_PDFWerkzeuge.Controls.Add(Me.ComboBox_PDFAnsichtExport)
        Me.Panel_PDFWerkzeuge.Controls.Add(Me.btn_PDFAnsichtExport)
        Me.Panel_PDFWerkzeuge.Controls.Add(Me.btn_PDFAnsichtPDFAnzeigen)
        Me.Panel_PDFWerkzeuge.Controls.Add(Me.btn_PDFAnsichtMailen)
        Me.Panel_PDFWerkzeuge.Controls.Add(Me.btn_PDFAnsichtDrucken)
        Me.Panel_PDFWerkzeuge.Location = New System.Drawing.Point(503, 6)
        Me.Panel_PDFWerkzeuge.Name = "Panel_PDFWerkzeuge"
        Me.Panel_PDFWerkzeuge.Size = New System.Drawing.Size(159, 592)
        Me.Panel_PDFWerkzeuge.TabIndex = 62
        '
        'CheckBox_Preisvorteilausblenden
        '
        Me.CheckBox_Preisvorteilausblenden.AutoSize = True
        Me.CheckBox_Preisvorteilausblenden.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_Preisvorteilausblenden.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_Preisvorteilausblenden.Location = New System.Drawing.Point(6, 247)
        Me.CheckBox_Preisvorteilausblenden.Name = "CheckBox_Preisvorteilausblenden"
        Me.CheckBox_Preisvorteilausblenden.Size = New System.Drawing.Size(132, 17)
        Me.CheckBox_Preisvorteilausblenden.TabIndex = 345
        Me.CheckBox_Preisvorteilausblenden.Text = "Preisvorteil ausblenden"
        Me.CheckBox_Preisvorteilausblenden.UseVisualStyleBackColor = True
        '
        'CheckBox_DruckeFuss
        '
        Me.CheckBox_DruckeFuss.AutoSize = True
        Me.CheckBox_DruckeFuss.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_DruckeFuss.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_DruckeFuss.Location = New System.Drawing.Point(86, 227)
        Me.CheckBox_DruckeFuss.Name = "CheckBox_DruckeFuss"
        Me.CheckBox_DruckeFuss.Size = New System.Drawing.Size(62, 17)
        Me.CheckBox_DruckeFuss.TabIndex = 344
        Me.CheckBox_DruckeFuss.Text = "Fußzeile"
        Me.CheckBox_DruckeFuss.UseVisualStyleBackColor = True
        '
        'CheckBox_DruckeKopf
        '
        Me.CheckBox_DruckeKopf.AutoSize = True
        Me.CheckBox_DruckeKopf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_DruckeKopf.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_DruckeKopf.Location = New System.Drawing.Point(6, 227)
        Me.CheckBox_DruckeKopf.Name = "CheckBox_DruckeKopf"
        Me.CheckBox_DruckeKopf.Size = New System.Drawing.Size(66, 17)
        Me.CheckBox_DruckeKopf.TabIndex = 343
        Me.CheckBox_DruckeKopf.Text = "Kopfzeile"
        Me.CheckBox_DruckeKopf.UseVisualStyleBackColor = True
        '
        'btn_AuftragSpeichernLinks
        '
        Me.btn_AuftragSpeichernLinks.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_AuftragSpeichernLinks.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_AuftragSpeichernLinks.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_AuftragSpeichernLinks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_AuftragSpeichernLinks.ForeColor = System.Drawing.Color.White
        Me.btn_AuftragSpeichernLinks.Image = My.Resources.Resources.floppyicon161
        Me.btn_AuftragSpeichernLinks.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_AuftragSpeichernLinks.Location = New System.Drawing.Point(0, 532)
        Me.btn_AuftragSpeichernLinks.Name = "btn_AuftragSpeichernLinks"
        Me.btn_AuftragSpeichernLinks.Size = New System.Drawing.Size(153, 45)
        Me.btn_AuftragSpeichernLinks.TabIndex = 335
        Me.btn_AuftragSpeichernLinks.Text = "  speichern"
        Me.btn_AuftragSpeichernLinks.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_AuftragSpeichernLinks.UseVisualStyleBackColor = False
        '
        'btn_PDFAufDesktop
        '
        Me.btn_PDFAufDesktop.BackColor = System.Drawing.Color.White
        Me.btn_PDFAufDesktop.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_PDFAufDesktop.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_PDFAufDesktop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PDFAufDesktop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_PDFAufDesktop.Image = My.Resources.Resources.pdf16
        Me.btn_PDFAufDesktop.Location = New System.Drawing.Point(0, 183)
        Me.btn_PDFAufDesktop.Name = "btn_PDFAufDesktop"
        Me.btn_PDFAufDesktop.Size = New System.Drawing.Size(153, 35)
        Me.btn_PDFAufDesktop.TabIndex = 342
        Me.btn_PDFAufDesktop.Text = "  PDF auf Desktop"
        Me.btn_PDFAufDesktop.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_PDFAufDesktop.UseVisualStyleBackColor = False
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.ForeColor = System.Drawing.Color.Gray
        Me.Label154.Location = New System.Drawing.Point(-1, 127)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(140, 13)
        Me.Label154.TabIndex = 341
        Me.Label154.Text = "Lieferschein aus Rechnung:"
        '
        'btn_PDFAnsichtInstantLieferschein
        '
        Me.btn_PDFAnsichtInstantLieferschein.BackColor = System.Drawing.Color.White
        Me.btn_PDFAnsichtInstantLieferschein.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_PDFAnsichtInstantLieferschein.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_PDFAnsichtInstantLieferschein.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PDFAnsichtInstantLieferschein.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_PDFAnsichtInstantLieferschein.Image = My.Resources.Resources.sendenempfangen
        Me.btn_PDFAnsichtInstantLieferschein.Location = New System.Drawing.Point(0, 144)
        Me.btn_PDFAnsichtInstantLieferschein.Name = "btn_PDFAnsichtInstantLieferschein"
        Me.btn_PDFAnsichtInstantLieferschein.Size = New System.Drawing.Size(153, 35)
        Me.btn_PDFAnsichtInstantLieferschein.TabIndex = 340
        Me.btn_PDFAnsichtInstantLieferschein.Text = " Instant Lieferschein"
        Me.btn_PDFAnsichtInstantLieferschein.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_PDFAnsichtInstantLieferschein.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_PDFAnsichtInstantLieferschein.UseVisualStyleBackColor = False
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.ForeColor = System.Drawing.Color.Gray
        Me.Label152.Location = New System.Drawing.Point(-1, 45)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(40, 13)
        Me.Label152.TabIndex = 339
        Me.Label152.Text = "Export:"
        '
        'ComboBox_PDFAnsichtExport
        '
        Me.ComboBox_PDFAnsichtExport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_PDFAnsichtExport.FormattingEnabled = True
        Me.ComboBox_PDFAnsichtExport.Items.AddRange(New Object() {".html", ".vpe", ".odt", ".bmp", ".jpeg", ".png", ".tiff"})
        Me.ComboBox_PDFAnsichtExport.Location = New System.Drawing.Point(45, 42)
        Me.ComboBox_PDFAnsichtExport.Name = "ComboBox_PDFAnsichtExport"
        Me.ComboBox_PDFAnsichtExport.Size = New System.Drawing.Size(108, 21)
        Me.ComboBox_PDFAnsichtExport.TabIndex = 338
        Me.ComboBox_PDFAnsichtExport.Text = ".html"
        '
        'btn_PDFAnsichtExport
        '
        Me.btn_PDFAnsichtExport.BackColor = System.Drawing.Color.White
        Me.btn_PDFAnsichtExport.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_PDFAnsichtExport.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_PDFAnsichtExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PDFAnsichtExport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_PDFAnsichtExport.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_PDFAnsichtExport.Location = New System.Drawing.Point(0, 69)
        Me.btn_PDFAnsichtExport.Name = "btn_PDFAnsichtExport"
        Me.btn_PDFAnsichtExport.Size = New System.Drawing.Size(153, 35)
        Me.btn_PDFAnsichtExport.TabIndex = 337
        Me.btn_PDFAnsichtExport.Text = "Export nach .html"
        Me.btn_PDFAnsichtExport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_PDFAnsichtExport.UseVisualStyleBackColor = False
        '
        'btn_PDFAnsichtPDFAnzeigen
        '
        Me.btn_PDFAnsichtPDFAnzeigen.BackColor = System.Drawing.Color.White
        Me.btn_PDFAnsichtPDFAnzeigen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_PDFAnsichtPDFAnzeigen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_PDFAnsichtPDFAnzeigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PDFAnsichtPDFAnzeigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_PDFAnsichtPDFAnzeigen.Image = My.Resources.Resources.pdficon16
        Me.btn_PDFAnsichtPDFAnzeigen.Location = New System.Drawing.Point(0, 0)
        Me.btn_PDFAnsichtPDFAnzeigen.Name = "btn_PDFAnsichtPDFAnzeigen"
        Me.btn_PDFAnsichtPDFAnzeigen.Size = New System.Drawing.Size(153, 35)
        Me.btn_PDFAnsichtPDFAnzeigen.TabIndex = 337
        Me.btn_PDFAnsichtPDFAnzeigen.Text = "   PDF erstellen"
        Me.btn_PDFAnsichtPDFAnzeigen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_PDFAnsichtPDFAnzeigen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_PDFAnsichtPDFAnzeigen.UseVisualStyleBackColor = False
        '
        'btn_PDFAnsichtMailen
        '
        Me.btn_PDFAnsichtMailen.BackColor = System.Drawing.Color.White
        Me.btn_PDFAnsichtMailen.FlatAppearance.BorderColor = System.Drawing.Color.LimeGreen
        Me.btn_PDFAnsichtMailen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_PDFAnsichtMailen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PDFAnsichtMailen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_PDFAnsichtMailen.Image = My.Resources.Resources.icon_mail_weisserhintergrund
        Me.btn_PDFAnsichtMailen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_PDFAnsichtMailen.Location = New System.Drawing.Point(0, 500)
        Me.btn_PDFAnsichtMailen.Name = "btn_PDFAnsichtMailen"
        Me.btn_PDFAnsichtMailen.Size = New System.Drawing.Size(153, 29)
        Me.btn_PDFAnsichtMailen.TabIndex = 336
        Me.btn_PDFAnsichtMailen.Text = "  mailen"
        Me.btn_PDFAnsichtMailen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_PDFAnsichtMailen.UseVisualStyleBackColor = False
        '
        'btn_PDFAnsichtDrucken
        '
        Me.btn_PDFAnsichtDrucken.BackColor = System.Drawing.Color.White
        Me.btn_PDFAnsichtDrucken.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_PDFAnsichtDrucken.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_PDFAnsichtDrucken.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PDFAnsichtDrucken.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_PDFAnsichtDrucken.Image = My.Resources.Resources.icon_drucker_weisserhintergrund
        Me.btn_PDFAnsichtDrucken.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_PDFAnsichtDrucken.Location = New System.Drawing.Point(0, 468)
        Me.btn_PDFAnsichtDrucken.Name = "btn_PDFAnsichtDrucken"
        Me.btn_PDFAnsichtDrucken.Size = New System.Drawing.Size(153, 29)
        Me.btn_PDFAnsichtDrucken.TabIndex = 335
        Me.btn_PDFAnsichtDrucken.Text = "  drucken"
        Me.btn_PDFAnsichtDrucken.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_PDFAnsichtDrucken.UseVisualStyleBackColor = False
        '
        'Panel_PDFRahmen
        '
        Me.Panel_PDFRahmen.BackColor = System.Drawing.Color.White
        Me.Panel_PDFRahmen.Location = New System.Drawing.Point(22, 53)
        Me.Panel_PDFRahmen.Name = "Panel_PDFRahmen"
        Me.Panel_PDFRahmen.Size = New System.Drawing.Size(452, 394)
        Me.Panel_PDFRahmen.TabIndex = 61
        '
        'lbl_PDFAnsichttitel
        '
        Me.lbl_PDFAnsichttitel.AutoSize = True
        Me.lbl_PDFAnsichttitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PDFAnsichttitel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_PDFAnsichttitel.Location = New System.Drawing.Point(16, 14)
        Me.lbl_PDFAnsichttitel.Name = "lbl_PDFAnsichttitel"
        Me.lbl_PDFAnsichttitel.Size = New System.Drawing.Size(166, 31)
        Me.lbl_PDFAnsichttitel.TabIndex = 0
        Me.lbl_PDFAnsichttitel.Text = "PDF Ansicht"
        '
        'Timer_Upload
        '
        Me.Timer_Upload.Interval = 300
        '
        'ContextMenuStripEinzelNotiz
        '
        Me.ContextMenuStripEinzelNotiz.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem22, Me.NotizLöschenToolStripMenuItem, Me.ToolStripMenuItem21})
        Me.ContextMenuStripEinzelNotiz.Name = "ContextMenuStripNotizen"
        Me.ContextMenuStripEinzelNotiz.Size = New System.Drawing.Size(218, 70)
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem23, Me.ToolStripMenuItem24, Me.ToolStripMenuItem25, Me.ToolStripMenuItem26})
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(217, 22)
        Me.ToolStripMenuItem22.Text = "Farbe ändern"
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.BackColor = System.Drawing.Color.LightCoral
        Me.ToolStripMenuItem23.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(99, 22)
        Me.ToolStripMenuItem23.Text = "rot"
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.BackColor = System.Drawing.Color.LimeGreen
        Me.ToolStripMenuItem24.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(99, 22)
        Me.ToolStripMenuItem24.Text = "grün"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.BackColor = System.Drawing.Color.Cyan
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(99, 22)
        Me.ToolStripMenuItem25.Text = "blau"
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.BackColor = System.Drawing.Color.Yellow
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(99, 22)
        Me.ToolStripMenuItem26.Text = "gelb"
        '
        'NotizLöschenToolStripMenuItem
        '
        Me.NotizLöschenToolStripMenuItem.Name = "NotizLöschenToolStripMenuItem"
        Me.NotizLöschenToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.NotizLöschenToolStripMenuItem.Text = "Notiz löschen"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(217, 22)
        Me.ToolStripMenuItem21.Text = "Alle automatisch anordnen"
        '
        'FileSystemWatcherNotizen
        '
        Me.FileSystemWatcherNotizen.EnableRaisingEvents = True
        Me.FileSystemWatcherNotizen.SynchronizingObject = Me
        '
        'btn_Quicklinks
        '
        Me.btn_Quicklinks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_Quicklinks.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_Quicklinks.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Quicklinks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Quicklinks.ForeColor = System.Drawing.Color.Gray
        Me.btn_Quicklinks.Location = New System.Drawing.Point(0, 738)
        Me.btn_Quicklinks.Name = "btn_Quicklinks"
        Me.btn_Quicklinks.Size = New System.Drawing.Size(197, 49)
        Me.btn_Quicklinks.TabIndex = 14
        Me.btn_Quicklinks.Text = "   SCHNELLZUGRIFF"
        Me.btn_Quicklinks.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Quicklinks.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.btn_Quicklinks, "Schnellzugriffsmenü auf häufig verwendete Webseiten und Programme")
        Me.btn_Quicklinks.UseVisualStyleBackColor = False
        '
        'ContextMenuQuicklinks
        '
        Me.ContextMenuQuicklinks.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem36, Me.ToolStripMenuItem37})
        Me.ContextMenuQuicklinks.Name = "ContextMenuAuftragsPosVorschau"
        Me.ContextMenuQuicklinks.Size = New System.Drawing.Size(291, 48)
        '
        'ToolStripMenuItem36
        '
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.Size = New System.Drawing.Size(290, 22)
        Me.ToolStripMenuItem36.Text = "Quicklink 1"
        '
        'ToolStripMenuItem37
        '
        Me.ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        Me.ToolStripMenuItem37.Size = New System.Drawing.Size(290, 22)
        Me.ToolStripMenuItem37.Text = "https://www.shop.example/shop.asp?WG=AKT"
        '
        'btn_onlineshop
        '
        Me.btn_onlineshop.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_onlineshop.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_onlineshop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_onlineshop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_onlineshop.ForeColor = System.Drawing.Color.Gray
        Me.btn_onlineshop.Location = New System.Drawing.Point(0, 402)
        Me.btn_onlineshop.Name = "btn_onlineshop"
        Me.btn_onlineshop.Size = New System.Drawing.Size(197, 49)
        Me.btn_onlineshop.TabIndex = 7
        Me.btn_onlineshop.Text = "   ONLINESHOP"
        Me.btn_onlineshop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_onlineshop.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.btn_onlineshop, "aktualisierte Daten zum Onlineshop hochladen")
        Me.btn_onlineshop.UseVisualStyleBackColor = False
        '
        'lbl_Mandant
        '
        Me.lbl_Mandant.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Mandant.ForeColor = System.Drawing.Color.Green
        Me.lbl_Mandant.Location = New System.Drawing.Point(457, 69)
        Me.lbl_Mandant.Name = "lbl_Mandant"
        Me.lbl_Mandant.Size = New System.Drawing.Size(477, 19)
        Me.lbl_Mandant.TabIndex = 76
        Me.lbl_Mandant.Text = "Mandantbezeichnung hier"
        Me.lbl_Mandant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.lbl_Mandant, "Aktuell aktiver Mandant (mehrere Mandanten vorhanden. Die Mandanten können beim Pr" &
        "ogrammstart ausgewählt werden. ")
        '
        'btn_ExterneSucheSchliessen
        '
        Me.btn_ExterneSucheSchliessen.BackColor = System.Drawing.Color.White
        Me.btn_ExterneSucheSchliessen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_ExterneSucheSchliessen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_ExterneSucheSchliessen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ExterneSucheSchliessen.ForeColor = System.Drawing.Color.OrangeRed
        Me.btn_ExterneSucheSchliessen.Image = My.Resources.Resources.abbruch
        Me.btn_ExterneSucheSchliessen.Location = New System.Drawing.Point(830, 24)
        Me.btn_ExterneSucheSchliessen.Name = "btn_ExterneSucheSchliessen"
        Me.btn_ExterneSucheSchliessen.Size = New System.Drawing.Size(32, 25)
        Me.btn_ExterneSucheSchliessen.TabIndex = 309
        Me.btn_ExterneSucheSchliessen.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_ExterneSucheSchliessen, "Schliesst dieses Fenster")
        Me.btn_ExterneSucheSchliessen.UseVisualStyleBackColor = False
        '
        'btn_firmenuebersicht
        '
        Me.btn_firmenuebersicht.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_firmenuebersicht.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_firmenuebersicht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_firmenuebersicht.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_firmenuebersicht.ForeColor = System.Drawing.Color.Gray
        Me.btn_firmenuebersicht.Image = My.Resources.Resources.charttransparent
        Me.btn_firmenuebersicht.Location = New System.Drawing.Point(0, 450)
        Me.btn_firmenuebersicht.Name = "btn_firmenuebersicht"
        Me.btn_firmenuebersicht.Size = New System.Drawing.Size(197, 49)
        Me.btn_firmenuebersicht.TabIndex = 8
        Me.btn_firmenuebersicht.Text = "   FIRMENÜBERSICHT"
        Me.btn_firmenuebersicht.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_firmenuebersicht.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.btn_firmenuebersicht, "Firmenstatistiken im Vergleich zu den Vorjahren ansehen")
        Me.btn_firmenuebersicht.UseVisualStyleBackColor = False
        '
        'Panel_ExterneSuche
        '
        Me.Panel_ExterneSuche.BackColor = System.Drawing.Color.White
        Me.Panel_ExterneSuche.ContextMenuStrip = Me.ContextMenuStripNotizen
        Me.Panel_ExterneSuche.Controls.Add(Me.LBL_CSVErgebnisse)
        Me.Panel_ExterneSuche.Controls.Add(Me.btn_ExterneSucheSchliessen)
        Me.Panel_ExterneSuche.Controls.Add(Me.Panel_RundUmExterneSucheListbox)
        Me.Panel_ExterneSuche.Controls.Add(Me.Panel_TrennstrichExterneSuche)
        Me.Panel_ExterneSuche.Controls.Add(Me.lbl_Titel_ExterneSuche)
        Me.Panel_ExterneSuche.Location = New System.Drawing.Point(259, 562)
        Me.Panel_ExterneSuche.Name = "Panel_ExterneSuche"
        Me.Panel_ExterneSuche.Size = New System.Drawing.Size(135, 341)
        Me.Panel_ExterneSuche.TabIndex = 312
        Me.Panel_ExterneSuche.Visible = False
        '
        'LBL_CSVErgebnisse
        '
        Me.LBL_CSVErgebnisse.AutoSize = True
        Me.LBL_CSVErgebnisse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_CSVErgebnisse.ForeColor = System.Drawing.Color.Gray
        Me.LBL_CSVErgebnisse.Location = New System.Drawing.Point(540, 33)
        Me.LBL_CSVErgebnisse.Name = "LBL_CSVErgebnisse"
        Me.LBL_CSVErgebnisse.Size = New System.Drawing.Size(77, 13)
        Me.LBL_CSVErgebnisse.TabIndex = 310
        Me.LBL_CSVErgebnisse.Text = "Kartendrucker:"
        '
        'Panel_RundUmExterneSucheListbox
        '
        Me.Panel_RundUmExterneSucheListbox.BackColor = System.Drawing.Color.White
        Me.Panel_RundUmExterneSucheListbox.Controls.Add(Me.ListView_ExterneSuche)
        Me.Panel_RundUmExterneSucheListbox.Location = New System.Drawing.Point(21, 90)
        Me.Panel_RundUmExterneSucheListbox.Name = "Panel_RundUmExterneSucheListbox"
        Me.Panel_RundUmExterneSucheListbox.Size = New System.Drawing.Size(639, 176)
        Me.Panel_RundUmExterneSucheListbox.TabIndex = 308
        '
        'ListView_ExterneSuche
        '
        Me.ListView_ExterneSuche.AllowDrop = True
        Me.ListView_ExterneSuche.BackColor = System.Drawing.Color.White
        Me.ListView_ExterneSuche.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_ExterneSuche.ContextMenuStrip = Me.ContextMenuMailbox
        Me.ListView_ExterneSuche.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_ExterneSuche.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListView_ExterneSuche.FullRowSelect = True
        Me.ListView_ExterneSuche.GridLines = True
        Me.ListView_ExterneSuche.HideSelection = False
        Me.ListView_ExterneSuche.Location = New System.Drawing.Point(5, 5)
        Me.ListView_ExterneSuche.MultiSelect = False
        Me.ListView_ExterneSuche.Name = "ListView_ExterneSuche"
        Me.ListView_ExterneSuche.ShowItemToolTips = True
        Me.ListView_ExterneSuche.Size = New System.Drawing.Size(591, 152)
        Me.ListView_ExterneSuche.TabIndex = 53
        Me.ListView_ExterneSuche.TabStop = False
        Me.ListView_ExterneSuche.UseCompatibleStateImageBehavior = False
        Me.ListView_ExterneSuche.View = System.Windows.Forms.View.Details
        '
        'Panel_TrennstrichExterneSuche
        '
        Me.Panel_TrennstrichExterneSuche.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel_TrennstrichExterneSuche.Location = New System.Drawing.Point(0, 71)
        Me.Panel_TrennstrichExterneSuche.Name = "Panel_TrennstrichExterneSuche"
        Me.Panel_TrennstrichExterneSuche.Size = New System.Drawing.Size(1054, 6)
        Me.Panel_TrennstrichExterneSuche.TabIndex = 153
    End Sub

End Class
