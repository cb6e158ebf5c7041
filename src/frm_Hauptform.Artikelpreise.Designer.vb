Partial Class frm_Hauptform
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        Me.btn_OriginalBildWiederherstellen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_OriginalBildWiederherstellen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_OriginalBildWiederherstellen.Image = Global.TelreNo.My.Resources.Resources.aktualisieren
        Me.btn_OriginalBildWiederherstellen.Location = New System.Drawing.Point(166, 266)
        Me.btn_OriginalBildWiederherstellen.Name = "btn_OriginalBildWiederherstellen"
        Me.btn_OriginalBildWiederherstellen.Size = New System.Drawing.Size(29, 21)
        Me.btn_OriginalBildWiederherstellen.TabIndex = 322
        Me.btn_OriginalBildWiederherstellen.UseVisualStyleBackColor = False
        Me.btn_OriginalBildWiederherstellen.Visible = False
        '
        'btn_beschneiden2
        '
        Me.btn_beschneiden2.BackColor = System.Drawing.Color.White
        Me.btn_beschneiden2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_beschneiden2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_beschneiden2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_beschneiden2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_beschneiden2.Location = New System.Drawing.Point(145, 523)
        Me.btn_beschneiden2.Name = "btn_beschneiden2"
        Me.btn_beschneiden2.Size = New System.Drawing.Size(80, 21)
        Me.btn_beschneiden2.TabIndex = 321
        Me.btn_beschneiden2.Text = "beschneiden"
        Me.btn_beschneiden2.UseVisualStyleBackColor = False
        '
        'btn_beschneiden3
        '
        Me.btn_beschneiden3.BackColor = System.Drawing.Color.White
        Me.btn_beschneiden3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_beschneiden3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_beschneiden3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_beschneiden3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_beschneiden3.Location = New System.Drawing.Point(501, 523)
        Me.btn_beschneiden3.Name = "btn_beschneiden3"
        Me.btn_beschneiden3.Size = New System.Drawing.Size(80, 21)
        Me.btn_beschneiden3.TabIndex = 320
        Me.btn_beschneiden3.Text = "beschneiden"
        Me.btn_beschneiden3.UseVisualStyleBackColor = False
        '
        'btn_beschneiden1
        '
        Me.btn_beschneiden1.BackColor = System.Drawing.Color.White
        Me.btn_beschneiden1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_beschneiden1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_beschneiden1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_beschneiden1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_beschneiden1.Location = New System.Drawing.Point(501, 266)
        Me.btn_beschneiden1.Name = "btn_beschneiden1"
        Me.btn_beschneiden1.Size = New System.Drawing.Size(80, 21)
        Me.btn_beschneiden1.TabIndex = 319
        Me.btn_beschneiden1.Text = "beschneiden"
        Me.btn_beschneiden1.UseVisualStyleBackColor = False
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.ForeColor = System.Drawing.Color.Black
        Me.Label177.Location = New System.Drawing.Point(311, 44)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(53, 13)
        Me.Label177.TabIndex = 317
        Me.Label177.Text = "Helligkeit:"
        '
        'TrackBar_Helligkeit
        '
        Me.TrackBar_Helligkeit.LargeChange = 2
        Me.TrackBar_Helligkeit.Location = New System.Drawing.Point(317, 61)
        Me.TrackBar_Helligkeit.Maximum = 20
        Me.TrackBar_Helligkeit.Name = "TrackBar_Helligkeit"
        Me.TrackBar_Helligkeit.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar_Helligkeit.Size = New System.Drawing.Size(45, 86)
        Me.TrackBar_Helligkeit.TabIndex = 316
        Me.TrackBar_Helligkeit.TickFrequency = 2
        Me.TrackBar_Helligkeit.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'btn_Bildbearbeitungabbrechen
        '
        Me.btn_Bildbearbeitungabbrechen.BackColor = System.Drawing.Color.OrangeRed
        Me.btn_Bildbearbeitungabbrechen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Bildbearbeitungabbrechen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Bildbearbeitungabbrechen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Bildbearbeitungabbrechen.ForeColor = System.Drawing.Color.White
        Me.btn_Bildbearbeitungabbrechen.Image = Global.TelreNo.My.Resources.Resources.icon_delete_rot_weisserhintergrund
        Me.btn_Bildbearbeitungabbrechen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Bildbearbeitungabbrechen.Location = New System.Drawing.Point(515, 13)
        Me.btn_Bildbearbeitungabbrechen.Name = "btn_Bildbearbeitungabbrechen"
        Me.btn_Bildbearbeitungabbrechen.Size = New System.Drawing.Size(150, 24)
        Me.btn_Bildbearbeitungabbrechen.TabIndex = 315
        Me.btn_Bildbearbeitungabbrechen.Text = "Bearbeitung abbrechen"
        Me.btn_Bildbearbeitungabbrechen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Bildbearbeitungabbrechen.UseVisualStyleBackColor = False
        '
        'Label182
        '
        Me.Label182.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label182.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label182.Location = New System.Drawing.Point(13, 11)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(391, 24)
        Me.Label182.TabIndex = 314
        Me.Label182.Text = "Produktfoto bearbeiten"
        '
        'lbl_bild3
        '
        Me.lbl_bild3.AutoSize = True
        Me.lbl_bild3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_bild3.ForeColor = System.Drawing.Color.Black
        Me.lbl_bild3.Location = New System.Drawing.Point(373, 529)
        Me.lbl_bild3.Name = "lbl_bild3"
        Me.lbl_bild3.Size = New System.Drawing.Size(33, 13)
        Me.lbl_bild3.TabIndex = 313
        Me.lbl_bild3.Text = "Bild 3"
        '
        'btn_Bildverwenden4
        '
        Me.btn_Bildverwenden4.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_Bildverwenden4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Bildverwenden4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Bildverwenden4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Bildverwenden4.ForeColor = System.Drawing.Color.White
        Me.btn_Bildverwenden4.Location = New System.Drawing.Point(584, 523)
        Me.btn_Bildverwenden4.Name = "btn_Bildverwenden4"
        Me.btn_Bildverwenden4.Size = New System.Drawing.Size(80, 21)
        Me.btn_Bildverwenden4.TabIndex = 312
        Me.btn_Bildverwenden4.Text = "verwenden"
        Me.btn_Bildverwenden4.UseVisualStyleBackColor = False
        '
        'lbl_bild2
        '
        Me.lbl_bild2.AutoSize = True
        Me.lbl_bild2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_bild2.ForeColor = System.Drawing.Color.Black
        Me.lbl_bild2.Location = New System.Drawing.Point(11, 528)
        Me.lbl_bild2.Name = "lbl_bild2"
        Me.lbl_bild2.Size = New System.Drawing.Size(33, 13)
        Me.lbl_bild2.TabIndex = 311
        Me.lbl_bild2.Text = "Bild 2"
        '
        'btn_Bildverwenden3
        '
        Me.btn_Bildverwenden3.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_Bildverwenden3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Bildverwenden3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Bildverwenden3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Bildverwenden3.ForeColor = System.Drawing.Color.White
        Me.btn_Bildverwenden3.Location = New System.Drawing.Point(228, 523)
        Me.btn_Bildverwenden3.Name = "btn_Bildverwenden3"
        Me.btn_Bildverwenden3.Size = New System.Drawing.Size(80, 21)
        Me.btn_Bildverwenden3.TabIndex = 310
        Me.btn_Bildverwenden3.Text = "verwenden"
        Me.btn_Bildverwenden3.UseVisualStyleBackColor = False
        '
        'lbl_bild1
        '
        Me.lbl_bild1.AutoSize = True
        Me.lbl_bild1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_bild1.ForeColor = System.Drawing.Color.Black
        Me.lbl_bild1.Location = New System.Drawing.Point(373, 270)
        Me.lbl_bild1.Name = "lbl_bild1"
        Me.lbl_bild1.Size = New System.Drawing.Size(33, 13)
        Me.lbl_bild1.TabIndex = 309
        Me.lbl_bild1.Text = "Bild 1"
        '
        'btn_Bildverwenden2
        '
        Me.btn_Bildverwenden2.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_Bildverwenden2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Bildverwenden2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Bildverwenden2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Bildverwenden2.ForeColor = System.Drawing.Color.White
        Me.btn_Bildverwenden2.Location = New System.Drawing.Point(584, 266)
        Me.btn_Bildverwenden2.Name = "btn_Bildverwenden2"
        Me.btn_Bildverwenden2.Size = New System.Drawing.Size(80, 21)
        Me.btn_Bildverwenden2.TabIndex = 308
        Me.btn_Bildverwenden2.Text = "verwenden"
        Me.btn_Bildverwenden2.UseVisualStyleBackColor = False
        '
        'lbl_Originalbild
        '
        Me.lbl_Originalbild.AutoSize = True
        Me.lbl_Originalbild.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Originalbild.ForeColor = System.Drawing.Color.Black
        Me.lbl_Originalbild.Location = New System.Drawing.Point(11, 271)
        Me.lbl_Originalbild.Name = "lbl_Originalbild"
        Me.lbl_Originalbild.Size = New System.Drawing.Size(58, 13)
        Me.lbl_Originalbild.TabIndex = 307
        Me.lbl_Originalbild.Text = "Originalbild"
        '
        'btn_BildverwendenOriginal
        '
        Me.btn_BildverwendenOriginal.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_BildverwendenOriginal.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_BildverwendenOriginal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BildverwendenOriginal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_BildverwendenOriginal.ForeColor = System.Drawing.Color.White
        Me.btn_BildverwendenOriginal.Location = New System.Drawing.Point(228, 266)
        Me.btn_BildverwendenOriginal.Name = "btn_BildverwendenOriginal"
        Me.btn_BildverwendenOriginal.Size = New System.Drawing.Size(80, 21)
        Me.btn_BildverwendenOriginal.TabIndex = 306
        Me.btn_BildverwendenOriginal.Text = "verwenden"
        Me.btn_BildverwendenOriginal.UseVisualStyleBackColor = False
        '
        'PictureBox_Foto3
        '
        Me.PictureBox_Foto3.BackColor = System.Drawing.Color.White
        Me.PictureBox_Foto3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_Foto3.Location = New System.Drawing.Point(370, 300)
        Me.PictureBox_Foto3.Name = "PictureBox_Foto3"
        Me.PictureBox_Foto3.Size = New System.Drawing.Size(294, 220)
        Me.PictureBox_Foto3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_Foto3.TabIndex = 7
        Me.PictureBox_Foto3.TabStop = False
        '
        'PictureBox_Foto2
        '
        Me.PictureBox_Foto2.BackColor = System.Drawing.Color.White
        Me.PictureBox_Foto2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_Foto2.Location = New System.Drawing.Point(14, 300)
        Me.PictureBox_Foto2.Name = "PictureBox_Foto2"
        Me.PictureBox_Foto2.Size = New System.Drawing.Size(294, 220)
        Me.PictureBox_Foto2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_Foto2.TabIndex = 6
        Me.PictureBox_Foto2.TabStop = False
        '
        'PictureBox_Foto1
        '
        Me.PictureBox_Foto1.BackColor = System.Drawing.Color.White
        Me.PictureBox_Foto1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_Foto1.Location = New System.Drawing.Point(370, 43)
        Me.PictureBox_Foto1.Name = "PictureBox_Foto1"
        Me.PictureBox_Foto1.Size = New System.Drawing.Size(294, 220)
        Me.PictureBox_Foto1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_Foto1.TabIndex = 5
        Me.PictureBox_Foto1.TabStop = False
        '
        'PictureBox_FotoOriginal
        '
        Me.PictureBox_FotoOriginal.BackColor = System.Drawing.Color.White
        Me.PictureBox_FotoOriginal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_FotoOriginal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_FotoOriginal.Location = New System.Drawing.Point(14, 43)
        Me.PictureBox_FotoOriginal.Name = "PictureBox_FotoOriginal"
        Me.PictureBox_FotoOriginal.Size = New System.Drawing.Size(294, 220)
        Me.PictureBox_FotoOriginal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_FotoOriginal.TabIndex = 4
        Me.PictureBox_FotoOriginal.TabStop = False
        '
        'ListBox_WG2
        '
        Me.ListBox_WG2.FormattingEnabled = True
        Me.ListBox_WG2.Location = New System.Drawing.Point(610, 150)
        Me.ListBox_WG2.Name = "ListBox_WG2"
        Me.ListBox_WG2.Size = New System.Drawing.Size(84, 30)
        Me.ListBox_WG2.TabIndex = 309
        Me.ListBox_WG2.Visible = False
        '
        'Panel_ArtikelUntereLeiste
        '
        Me.Panel_ArtikelUntereLeiste.Controls.Add(Me.btn_NApreise)
        Me.Panel_ArtikelUntereLeiste.Controls.Add(Me.CheckBox_NASchnellverkauf)
        Me.Panel_ArtikelUntereLeiste.Controls.Add(Me.btn_NAFarbeAendern)
        Me.Panel_ArtikelUntereLeiste.Controls.Add(Me.btn_NAShopbilderBearbeiten)
        Me.Panel_ArtikelUntereLeiste.Controls.Add(Me.btn_NAStuecklisteBearbeiten)
        Me.Panel_ArtikelUntereLeiste.Controls.Add(Me.btn_NASpeichern)
        Me.Panel_ArtikelUntereLeiste.Controls.Add(Me.btn_NAAbbrechen)
        Me.Panel_ArtikelUntereLeiste.Location = New System.Drawing.Point(2, 590)
        Me.Panel_ArtikelUntereLeiste.Name = "Panel_ArtikelUntereLeiste"
        Me.Panel_ArtikelUntereLeiste.Size = New System.Drawing.Size(1021, 49)
        Me.Panel_ArtikelUntereLeiste.TabIndex = 308
        '
        'btn_NApreise
        '
        Me.btn_NApreise.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NApreise.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NApreise.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_NApreise.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NApreise.ForeColor = System.Drawing.Color.White
        Me.btn_NApreise.Location = New System.Drawing.Point(8, 12)
        Me.btn_NApreise.Name = "btn_NApreise"
        Me.btn_NApreise.Size = New System.Drawing.Size(170, 26)
        Me.btn_NApreise.TabIndex = 301
        Me.btn_NApreise.Text = "Preise und Staffelpreise"
        Me.btn_NApreise.UseVisualStyleBackColor = False
        '
        'CheckBox_NASchnellverkauf
        '
        Me.CheckBox_NASchnellverkauf.AutoSize = True
        Me.CheckBox_NASchnellverkauf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_NASchnellverkauf.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_NASchnellverkauf.Location = New System.Drawing.Point(526, 17)
        Me.CheckBox_NASchnellverkauf.Name = "CheckBox_NASchnellverkauf"
        Me.CheckBox_NASchnellverkauf.Size = New System.Drawing.Size(94, 17)
        Me.CheckBox_NASchnellverkauf.TabIndex = 300
        Me.CheckBox_NASchnellverkauf.Text = "Schnellverkauf"
        Me.CheckBox_NASchnellverkauf.UseVisualStyleBackColor = True
        '
        'btn_NAFarbeAendern
        '
        Me.btn_NAFarbeAendern.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_NAFarbeAendern.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NAFarbeAendern.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_NAFarbeAendern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NAFarbeAendern.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NAFarbeAendern.Location = New System.Drawing.Point(626, 12)
        Me.btn_NAFarbeAendern.Name = "btn_NAFarbeAendern"
        Me.btn_NAFarbeAendern.Size = New System.Drawing.Size(122, 26)
        Me.btn_NAFarbeAendern.TabIndex = 299
        Me.btn_NAFarbeAendern.Text = "Farbe ändern"
        Me.btn_NAFarbeAendern.UseVisualStyleBackColor = False
        '
        'btn_NAShopbilderBearbeiten
        '
        Me.btn_NAShopbilderBearbeiten.BackColor = System.Drawing.Color.White
        Me.btn_NAShopbilderBearbeiten.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NAShopbilderBearbeiten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NAShopbilderBearbeiten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NAShopbilderBearbeiten.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NAShopbilderBearbeiten.Location = New System.Drawing.Point(184, 12)
        Me.btn_NAShopbilderBearbeiten.Name = "btn_NAShopbilderBearbeiten"
        Me.btn_NAShopbilderBearbeiten.Size = New System.Drawing.Size(164, 26)
        Me.btn_NAShopbilderBearbeiten.TabIndex = 297
        Me.btn_NAShopbilderBearbeiten.Text = "Produktfotos und PDF"
        Me.btn_NAShopbilderBearbeiten.UseVisualStyleBackColor = False
        '
        'btn_NAStuecklisteBearbeiten
        '
        Me.btn_NAStuecklisteBearbeiten.BackColor = System.Drawing.Color.White
        Me.btn_NAStuecklisteBearbeiten.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NAStuecklisteBearbeiten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NAStuecklisteBearbeiten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NAStuecklisteBearbeiten.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NAStuecklisteBearbeiten.Location = New System.Drawing.Point(354, 12)
        Me.btn_NAStuecklisteBearbeiten.Name = "btn_NAStuecklisteBearbeiten"
        Me.btn_NAStuecklisteBearbeiten.Size = New System.Drawing.Size(105, 26)
        Me.btn_NAStuecklisteBearbeiten.TabIndex = 281
        Me.btn_NAStuecklisteBearbeiten.Text = "Stückliste"
        Me.btn_NAStuecklisteBearbeiten.UseVisualStyleBackColor = False
        '
        'btn_NASpeichern
        '
        Me.btn_NASpeichern.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_NASpeichern.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_NASpeichern.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_NASpeichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NASpeichern.ForeColor = System.Drawing.Color.White
        Me.btn_NASpeichern.Location = New System.Drawing.Point(899, 3)
        Me.btn_NASpeichern.Name = "btn_NASpeichern"
        Me.btn_NASpeichern.Size = New System.Drawing.Size(118, 45)
        Me.btn_NASpeichern.TabIndex = 273
        Me.btn_NASpeichern.Text = "Artikel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "speichern"
        Me.btn_NASpeichern.UseVisualStyleBackColor = False
        '
        'btn_NAAbbrechen
        '
        Me.btn_NAAbbrechen.BackColor = System.Drawing.Color.White
        Me.btn_NAAbbrechen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_NAAbbrechen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NAAbbrechen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NAAbbrechen.ForeColor = System.Drawing.Color.OrangeRed
        Me.btn_NAAbbrechen.Image = Global.TelreNo.My.Resources.Resources.icon_delete_rot_weisserhintergrund
        Me.btn_NAAbbrechen.Location = New System.Drawing.Point(775, 3)
        Me.btn_NAAbbrechen.Name = "btn_NAAbbrechen"
        Me.btn_NAAbbrechen.Size = New System.Drawing.Size(118, 45)
        Me.btn_NAAbbrechen.TabIndex = 274
        Me.btn_NAAbbrechen.Text = "  abbrechen"
        Me.btn_NAAbbrechen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_NAAbbrechen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_NAAbbrechen.UseVisualStyleBackColor = False
        '
        'TextBox_NAWG2
        '
        Me.TextBox_NAWG2.Location = New System.Drawing.Point(610, 129)
        Me.TextBox_NAWG2.MaxLength = 255
        Me.TextBox_NAWG2.Name = "TextBox_NAWG2"
        Me.TextBox_NAWG2.Size = New System.Drawing.Size(140, 20)
        Me.TextBox_NAWG2.TabIndex = 307
        '
        'TextBox_NAOnlineFlag
        '
        Me.TextBox_NAOnlineFlag.Location = New System.Drawing.Point(839, 552)
        Me.TextBox_NAOnlineFlag.MaxLength = 254
        Me.TextBox_NAOnlineFlag.Name = "TextBox_NAOnlineFlag"
        Me.TextBox_NAOnlineFlag.Size = New System.Drawing.Size(180, 20)
        Me.TextBox_NAOnlineFlag.TabIndex = 306
        Me.TextBox_NAOnlineFlag.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_WiedervorlageArtikel
        '
        Me.btn_WiedervorlageArtikel.BackColor = System.Drawing.Color.White
        Me.btn_WiedervorlageArtikel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_WiedervorlageArtikel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_WiedervorlageArtikel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_WiedervorlageArtikel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_WiedervorlageArtikel.Image = Global.TelreNo.My.Resources.Resources.uhrschwarz12
        Me.btn_WiedervorlageArtikel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_WiedervorlageArtikel.Location = New System.Drawing.Point(12, 358)
        Me.btn_WiedervorlageArtikel.Name = "btn_WiedervorlageArtikel"
        Me.btn_WiedervorlageArtikel.Size = New System.Drawing.Size(24, 24)
        Me.btn_WiedervorlageArtikel.TabIndex = 305
        Me.btn_WiedervorlageArtikel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_WiedervorlageArtikel.UseVisualStyleBackColor = False
        '
        'Panel_NAShopbilder
        '
        Me.Panel_NAShopbilder.BackColor = System.Drawing.Color.White
        Me.Panel_NAShopbilder.Controls.Add(Me.btn_Capture)
        Me.Panel_NAShopbilder.Controls.Add(Me.btn_FotoScannen)
        Me.Panel_NAShopbilder.Controls.Add(Me.btn_Bildbearbeiten)
        Me.Panel_NAShopbilder.Controls.Add(Me.btn_NABilderhochladen)
        Me.Panel_NAShopbilder.Controls.Add(Me.btn_NA_Bildloeschen)
        Me.Panel_NAShopbilder.Controls.Add(Me.PictureBox_NABildvorschau)
        Me.Panel_NAShopbilder.Controls.Add(Me.Label121)
        Me.Panel_NAShopbilder.Controls.Add(Me.ListView_Shopbilder)
        Me.Panel_NAShopbilder.Controls.Add(Me.lbl_BilderHinweis)
        Me.Panel_NAShopbilder.Location = New System.Drawing.Point(53, 292)
        Me.Panel_NAShopbilder.Name = "Panel_NAShopbilder"
        Me.Panel_NAShopbilder.Size = New System.Drawing.Size(771, 176)
        Me.Panel_NAShopbilder.TabIndex = 278
        Me.Panel_NAShopbilder.Visible = False
        '
        'btn_Capture
        '
        Me.btn_Capture.BackColor = System.Drawing.Color.White
        Me.btn_Capture.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Capture.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Capture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Capture.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Capture.Image = Global.TelreNo.My.Resources.Resources.Webcam_Icon
        Me.btn_Capture.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Capture.Location = New System.Drawing.Point(181, 141)
        Me.btn_Capture.Name = "btn_Capture"
        Me.btn_Capture.Size = New System.Drawing.Size(86, 21)
        Me.btn_Capture.TabIndex = 324
        Me.btn_Capture.Text = " Webcam"
        Me.btn_Capture.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Capture.UseVisualStyleBackColor = False
        '
        'btn_FotoScannen
        '
        Me.btn_FotoScannen.BackColor = System.Drawing.Color.White
        Me.btn_FotoScannen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_FotoScannen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_FotoScannen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_FotoScannen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_FotoScannen.Image = Global.TelreNo.My.Resources.Resources.scanner16Breit
        Me.btn_FotoScannen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_FotoScannen.Location = New System.Drawing.Point(94, 141)
        Me.btn_FotoScannen.Name = "btn_FotoScannen"
        Me.btn_FotoScannen.Size = New System.Drawing.Size(83, 21)
        Me.btn_FotoScannen.TabIndex = 323
        Me.btn_FotoScannen.Text = " Scanner"
        Me.btn_FotoScannen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_FotoScannen.UseVisualStyleBackColor = False
        '
        'btn_Bildbearbeiten
        '
        Me.btn_Bildbearbeiten.BackColor = System.Drawing.Color.White
        Me.btn_Bildbearbeiten.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Bildbearbeiten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Bildbearbeiten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Bildbearbeiten.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Bildbearbeiten.Location = New System.Drawing.Point(271, 141)
        Me.btn_Bildbearbeiten.Name = "btn_Bildbearbeiten"
        Me.btn_Bildbearbeiten.Size = New System.Drawing.Size(80, 21)
        Me.btn_Bildbearbeiten.TabIndex = 305
        Me.btn_Bildbearbeiten.Text = "bearbeiten"
        Me.btn_Bildbearbeiten.UseVisualStyleBackColor = False
        Me.btn_Bildbearbeiten.Visible = False
        '
        'btn_NABilderhochladen
        '
        Me.btn_NABilderhochladen.BackColor = System.Drawing.Color.White
        Me.btn_NABilderhochladen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NABilderhochladen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NABilderhochladen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NABilderhochladen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NABilderhochladen.Location = New System.Drawing.Point(608, 32)
        Me.btn_NABilderhochladen.Name = "btn_NABilderhochladen"
        Me.btn_NABilderhochladen.Size = New System.Drawing.Size(137, 101)
        Me.btn_NABilderhochladen.TabIndex = 304
        Me.btn_NABilderhochladen.Text = "Neue Dateien zum Onlineshop hochladen "
        Me.btn_NABilderhochladen.UseVisualStyleBackColor = False
        '
        'btn_NA_Bildloeschen
        '
        Me.btn_NA_Bildloeschen.BackColor = System.Drawing.Color.White
        Me.btn_NA_Bildloeschen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NA_Bildloeschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NA_Bildloeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NA_Bildloeschen.ForeColor = System.Drawing.Color.Red
        Me.btn_NA_Bildloeschen.Image = Global.TelreNo.My.Resources.Resources.icon_delete_rot_weisserhintergrund
        Me.btn_NA_Bildloeschen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NA_Bildloeschen.Location = New System.Drawing.Point(11, 141)
        Me.btn_NA_Bildloeschen.Name = "btn_NA_Bildloeschen"
        Me.btn_NA_Bildloeschen.Size = New System.Drawing.Size(79, 21)
        Me.btn_NA_Bildloeschen.TabIndex = 253
        Me.btn_NA_Bildloeschen.Text = "löschen"
        Me.btn_NA_Bildloeschen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_NA_Bildloeschen.UseVisualStyleBackColor = False
        '
        'PictureBox_NABildvorschau
        '
        Me.PictureBox_NABildvorschau.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_NABildvorschau.InitialImage = Nothing
        Me.PictureBox_NABildvorschau.Location = New System.Drawing.Point(434, 32)
        Me.PictureBox_NABildvorschau.Name = "PictureBox_NABildvorschau"
        Me.PictureBox_NABildvorschau.Size = New System.Drawing.Size(168, 101)
        Me.PictureBox_NABildvorschau.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_NABildvorschau.TabIndex = 250
        Me.PictureBox_NABildvorschau.TabStop = False
        '
        'Label121
        '
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label121.Location = New System.Drawing.Point(5, 5)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(341, 24)
        Me.Label121.TabIndex = 179
        Me.Label121.Text = "Produktfotos und PDF Anlagen"
        '
        'ListView_Shopbilder
        '
        Me.ListView_Shopbilder.AllowDrop = True
        Me.ListView_Shopbilder.BackColor = System.Drawing.Color.White
        Me.ListView_Shopbilder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView_Shopbilder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_Shopbilder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListView_Shopbilder.FullRowSelect = True
        Me.ListView_Shopbilder.GridLines = True
        Me.ListView_Shopbilder.HideSelection = False
        Me.ListView_Shopbilder.Location = New System.Drawing.Point(11, 32)
        Me.ListView_Shopbilder.MultiSelect = False
        Me.ListView_Shopbilder.Name = "ListView_Shopbilder"
        Me.ListView_Shopbilder.ShowItemToolTips = True
        Me.ListView_Shopbilder.Size = New System.Drawing.Size(417, 101)
        Me.ListView_Shopbilder.TabIndex = 34
        Me.ListView_Shopbilder.TabStop = False
        Me.ListView_Shopbilder.UseCompatibleStateImageBehavior = False
        Me.ListView_Shopbilder.View = System.Windows.Forms.View.Details
        '
        'lbl_BilderHinweis
        '
        Me.lbl_BilderHinweis.AutoSize = True
        Me.lbl_BilderHinweis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_BilderHinweis.ForeColor = System.Drawing.Color.Gray
        Me.lbl_BilderHinweis.Location = New System.Drawing.Point(356, 147)
        Me.lbl_BilderHinweis.Name = "lbl_BilderHinweis"
        Me.lbl_BilderHinweis.Size = New System.Drawing.Size(268, 13)
        Me.lbl_BilderHinweis.TabIndex = 285
        Me.lbl_BilderHinweis.Text = "JPEG / PDF per Drag && Drop auf das Listenfeld ziehen."
        '
        'Label142
        '
        Me.Label142.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label142.Location = New System.Drawing.Point(16, 100)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(87, 24)
        Me.Label142.TabIndex = 304
        Me.Label142.Text = "Artikel"
        '
        'Panel_NAPreise
        '
        Me.Panel_NAPreise.BackColor = System.Drawing.Color.White
        Me.Panel_NAPreise.Controls.Add(Me.ListView_EKListe)
        Me.Panel_NAPreise.Controls.Add(Me.btn_ErmittleEK)
        Me.Panel_NAPreise.Controls.Add(Me.lbl_SteuersatzNull)
        Me.Panel_NAPreise.Controls.Add(Me.btn_NAdummyaktualisieren)
        Me.Panel_NAPreise.Controls.Add(Me.CheckBox_NABruttoPreiseZeigen)
        Me.Panel_NAPreise.Controls.Add(Me.lbl_NAKalkulation)
        Me.Panel_NAPreise.Controls.Add(Me.Panel15)
        Me.Panel_NAPreise.Controls.Add(Me.TextBox_NAStaffel3)
        Me.Panel_NAPreise.Controls.Add(Me.TextBox_NAStaffel2)
        Me.Panel_NAPreise.Controls.Add(Me.TextBox_NAStaffel1)
        Me.Panel_NAPreise.Controls.Add(Me.TextBox_NAPreis44)
        Me.Panel_NAPreise.Controls.Add(Me.TextBox_NAPreis34)
        Me.Panel_NAPreise.Controls.Add(Me.TextBox_NAPreis24)
        Me.Panel_NAPreise.Controls.Add(Me.TextBox_NAPreis14)
        Me.Panel_NAPreise.Controls.Add(Me.TextBox_NAPreis43)
        Me.Panel_NAPreise.Controls.Add(Me.TextBox_NAPreis33)
        Me.Panel_NAPreise.Controls.Add(Me.TextBox_NAPreis23)
        Me.Panel_NAPreise.Controls.Add(Me.TextBox_NAPreis13)
        Me.Panel_NAPreise.Controls.Add(Me.TextBox_NAEinkaufspreis)
        Me.Panel_NAPreise.Controls.Add(Me.Label125)
        Me.Panel_NAPreise.Controls.Add(Me.TextBox_NAPreis42)
        Me.Panel_NAPreise.Controls.Add(Me.TextBox_NAPreis32)
        Me.Panel_NAPreise.Controls.Add(Me.TextBox_NAPreis22)
        Me.Panel_NAPreise.Controls.Add(Me.TextBox_NAPreis12)
        Me.Panel_NAPreise.Controls.Add(Me.TextBox_NAPreis41)
        Me.Panel_NAPreise.Controls.Add(Me.TextBox_NAPreis31)
        Me.Panel_NAPreise.Controls.Add(Me.TextBox_NAPreis21)
        Me.Panel_NAPreise.Controls.Add(Me.CheckBox_NAKeinRabatt)
        Me.Panel_NAPreise.Controls.Add(Me.lbl_PG4)
        Me.Panel_NAPreise.Controls.Add(Me.lbl_PG3)
        Me.Panel_NAPreise.Controls.Add(Me.lbl_PG2)
        Me.Panel_NAPreise.Controls.Add(Me.lbl_PG1)
        Me.Panel_NAPreise.Controls.Add(Me.Label136)
        Me.Panel_NAPreise.Controls.Add(Me.TextBox_NAPreis11)
        Me.Panel_NAPreise.Controls.Add(Me.Label134)
        Me.Panel_NAPreise.Controls.Add(Me.lbl_NAStaffelpreisTitel)
        Me.Panel_NAPreise.Location = New System.Drawing.Point(3, 406)
        Me.Panel_NAPreise.Name = "Panel_NAPreise"
        Me.Panel_NAPreise.Size = New System.Drawing.Size(762, 176)
        Me.Panel_NAPreise.TabIndex = 303
        '
        'ListView_EKListe
        '
        Me.ListView_EKListe.AllowDrop = True
        Me.ListView_EKListe.BackColor = System.Drawing.Color.White
        Me.ListView_EKListe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView_EKListe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_EKListe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListView_EKListe.FullRowSelect = True
        Me.ListView_EKListe.GridLines = True
        Me.ListView_EKListe.HideSelection = False
        Me.ListView_EKListe.Location = New System.Drawing.Point(515, 56)
        Me.ListView_EKListe.MultiSelect = False
        Me.ListView_EKListe.Name = "ListView_EKListe"
        Me.ListView_EKListe.ShowItemToolTips = True
        Me.ListView_EKListe.Size = New System.Drawing.Size(237, 103)
        Me.ListView_EKListe.TabIndex = 309
        Me.ListView_EKListe.TabStop = False
        Me.ListView_EKListe.UseCompatibleStateImageBehavior = False
        Me.ListView_EKListe.View = System.Windows.Forms.View.Details
        Me.ListView_EKListe.Visible = False
        '
        'btn_ErmittleEK
        '
        Me.btn_ErmittleEK.BackColor = System.Drawing.Color.White
        Me.btn_ErmittleEK.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ErmittleEK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_ErmittleEK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ErmittleEK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ErmittleEK.Location = New System.Drawing.Point(727, 35)
        Me.btn_ErmittleEK.Name = "btn_ErmittleEK"
        Me.btn_ErmittleEK.Size = New System.Drawing.Size(24, 20)
        Me.btn_ErmittleEK.TabIndex = 308
        Me.btn_ErmittleEK.Text = "?"
        Me.btn_ErmittleEK.UseVisualStyleBackColor = False
        '
        'lbl_SteuersatzNull
        '
        Me.lbl_SteuersatzNull.AutoSize = True
        Me.lbl_SteuersatzNull.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SteuersatzNull.ForeColor = System.Drawing.Color.Red
        Me.lbl_SteuersatzNull.Location = New System.Drawing.Point(415, 9)
        Me.lbl_SteuersatzNull.Name = "lbl_SteuersatzNull"
        Me.lbl_SteuersatzNull.Size = New System.Drawing.Size(323, 13)
        Me.lbl_SteuersatzNull.TabIndex = 307
        Me.lbl_SteuersatzNull.Text = "Steuersatz (über WG1) noch nicht gewählt oder Steuersatz = 0,0 %"
        Me.lbl_SteuersatzNull.Visible = False
        '
        'btn_NAdummyaktualisieren
        '
        Me.btn_NAdummyaktualisieren.BackColor = System.Drawing.Color.White
        Me.btn_NAdummyaktualisieren.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NAdummyaktualisieren.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_NAdummyaktualisieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NAdummyaktualisieren.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_NAdummyaktualisieren.Image = Global.TelreNo.My.Resources.Resources.aktualisieren
        Me.btn_NAdummyaktualisieren.Location = New System.Drawing.Point(715, 133)
        Me.btn_NAdummyaktualisieren.Name = "btn_NAdummyaktualisieren"
        Me.btn_NAdummyaktualisieren.Size = New System.Drawing.Size(24, 21)
        Me.btn_NAdummyaktualisieren.TabIndex = 306
        Me.btn_NAdummyaktualisieren.UseVisualStyleBackColor = False
        '
        'CheckBox_NABruttoPreiseZeigen
        '
        Me.CheckBox_NABruttoPreiseZeigen.AutoSize = True
        Me.CheckBox_NABruttoPreiseZeigen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_NABruttoPreiseZeigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_NABruttoPreiseZeigen.Location = New System.Drawing.Point(517, 77)
        Me.CheckBox_NABruttoPreiseZeigen.Name = "CheckBox_NABruttoPreiseZeigen"
        Me.CheckBox_NABruttoPreiseZeigen.Size = New System.Drawing.Size(125, 17)
        Me.CheckBox_NABruttoPreiseZeigen.TabIndex = 305
        Me.CheckBox_NABruttoPreiseZeigen.Text = "Bruttopreise anzeigen"
        Me.CheckBox_NABruttoPreiseZeigen.UseVisualStyleBackColor = True
        '
        'lbl_NAKalkulation
        '
        Me.lbl_NAKalkulation.AutoSize = True
        Me.lbl_NAKalkulation.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NAKalkulation.ForeColor = System.Drawing.Color.Green
        Me.lbl_NAKalkulation.Location = New System.Drawing.Point(513, 97)
        Me.lbl_NAKalkulation.Name = "lbl_NAKalkulation"
        Me.lbl_NAKalkulation.Size = New System.Drawing.Size(140, 60)
        Me.lbl_NAKalkulation.TabIndex = 304
        Me.lbl_NAKalkulation.Text = "Bruttopreis 122,55 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Steuersatz: 20,00 %" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Aufsc" & _
    "hlag: 38% " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Erlös: 34,44"
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Gray
        Me.Panel15.Location = New System.Drawing.Point(10, 56)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(470, 1)
        Me.Panel15.TabIndex = 287
        '
        'TextBox_NAStaffel3
        '
        Me.TextBox_NAStaffel3.Location = New System.Drawing.Point(438, 32)
        Me.TextBox_NAStaffel3.MaxLength = 255
        Me.TextBox_NAStaffel3.Name = "TextBox_NAStaffel3"
        Me.TextBox_NAStaffel3.Size = New System.Drawing.Size(42, 20)
        Me.TextBox_NAStaffel3.TabIndex = 286
        Me.TextBox_NAStaffel3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_NAStaffel2
        '
        Me.TextBox_NAStaffel2.Location = New System.Drawing.Point(348, 32)
        Me.TextBox_NAStaffel2.MaxLength = 255
        Me.TextBox_NAStaffel2.Name = "TextBox_NAStaffel2"
        Me.TextBox_NAStaffel2.Size = New System.Drawing.Size(39, 20)
        Me.TextBox_NAStaffel2.TabIndex = 285
        Me.TextBox_NAStaffel2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_NAStaffel1
        '
        Me.TextBox_NAStaffel1.Location = New System.Drawing.Point(257, 33)
        Me.TextBox_NAStaffel1.MaxLength = 255
        Me.TextBox_NAStaffel1.Name = "TextBox_NAStaffel1"
        Me.TextBox_NAStaffel1.Size = New System.Drawing.Size(39, 20)
        Me.TextBox_NAStaffel1.TabIndex = 284
        Me.TextBox_NAStaffel1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_NAPreis44
        '
        Me.TextBox_NAPreis44.Location = New System.Drawing.Point(407, 134)
        Me.TextBox_NAPreis44.MaxLength = 255
        Me.TextBox_NAPreis44.Name = "TextBox_NAPreis44"
        Me.TextBox_NAPreis44.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NAPreis44.TabIndex = 283
        Me.TextBox_NAPreis44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_NAPreis34
        '
        Me.TextBox_NAPreis34.Location = New System.Drawing.Point(407, 110)
        Me.TextBox_NAPreis34.MaxLength = 255
        Me.TextBox_NAPreis34.Name = "TextBox_NAPreis34"
        Me.TextBox_NAPreis34.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NAPreis34.TabIndex = 282
        Me.TextBox_NAPreis34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_NAPreis24
        '
        Me.TextBox_NAPreis24.Location = New System.Drawing.Point(407, 86)
        Me.TextBox_NAPreis24.MaxLength = 255
        Me.TextBox_NAPreis24.Name = "TextBox_NAPreis24"
        Me.TextBox_NAPreis24.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NAPreis24.TabIndex = 281
        Me.TextBox_NAPreis24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_NAPreis14
        '
        Me.TextBox_NAPreis14.Location = New System.Drawing.Point(407, 62)
        Me.TextBox_NAPreis14.MaxLength = 255
        Me.TextBox_NAPreis14.Name = "TextBox_NAPreis14"
        Me.TextBox_NAPreis14.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NAPreis14.TabIndex = 280
        Me.TextBox_NAPreis14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_NAPreis43
        '
        Me.TextBox_NAPreis43.Location = New System.Drawing.Point(317, 134)
        Me.TextBox_NAPreis43.MaxLength = 255
        Me.TextBox_NAPreis43.Name = "TextBox_NAPreis43"
        Me.TextBox_NAPreis43.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_NAPreis43.TabIndex = 279
        Me.TextBox_NAPreis43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_NAPreis33
        '
        Me.TextBox_NAPreis33.Location = New System.Drawing.Point(317, 110)
        Me.TextBox_NAPreis33.MaxLength = 255
        Me.TextBox_NAPreis33.Name = "TextBox_NAPreis33"
        Me.TextBox_NAPreis33.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_NAPreis33.TabIndex = 278
        Me.TextBox_NAPreis33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_NAPreis23
        '
        Me.TextBox_NAPreis23.Location = New System.Drawing.Point(317, 86)
        Me.TextBox_NAPreis23.MaxLength = 255
        Me.TextBox_NAPreis23.Name = "TextBox_NAPreis23"
        Me.TextBox_NAPreis23.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_NAPreis23.TabIndex = 277
        Me.TextBox_NAPreis23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_NAPreis13
        '
        Me.TextBox_NAPreis13.Location = New System.Drawing.Point(317, 62)
        Me.TextBox_NAPreis13.MaxLength = 255
        Me.TextBox_NAPreis13.Name = "TextBox_NAPreis13"
        Me.TextBox_NAPreis13.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_NAPreis13.TabIndex = 276
        Me.TextBox_NAPreis13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_NAEinkaufspreis
        '
        Me.TextBox_NAEinkaufspreis.Location = New System.Drawing.Point(625, 35)
        Me.TextBox_NAEinkaufspreis.MaxLength = 255
        Me.TextBox_NAEinkaufspreis.Name = "TextBox_NAEinkaufspreis"
        Me.TextBox_NAEinkaufspreis.Size = New System.Drawing.Size(96, 20)
        Me.TextBox_NAEinkaufspreis.TabIndex = 290
        Me.TextBox_NAEinkaufspreis.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = System.Drawing.Color.Gray
        Me.Label125.Location = New System.Drawing.Point(513, 37)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(100, 13)
        Me.Label125.TabIndex = 289
        Me.Label125.Text = "Einkaufspreis netto:"
        '
        'TextBox_NAPreis42
        '
        Me.TextBox_NAPreis42.Location = New System.Drawing.Point(226, 134)
        Me.TextBox_NAPreis42.MaxLength = 255
        Me.TextBox_NAPreis42.Name = "TextBox_NAPreis42"
        Me.TextBox_NAPreis42.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_NAPreis42.TabIndex = 275
        Me.TextBox_NAPreis42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_NAPreis32
        '
        Me.TextBox_NAPreis32.Location = New System.Drawing.Point(226, 110)
        Me.TextBox_NAPreis32.MaxLength = 255
        Me.TextBox_NAPreis32.Name = "TextBox_NAPreis32"
        Me.TextBox_NAPreis32.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_NAPreis32.TabIndex = 274
        Me.TextBox_NAPreis32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_NAPreis22
        '
        Me.TextBox_NAPreis22.Location = New System.Drawing.Point(226, 86)
        Me.TextBox_NAPreis22.MaxLength = 255
        Me.TextBox_NAPreis22.Name = "TextBox_NAPreis22"
        Me.TextBox_NAPreis22.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_NAPreis22.TabIndex = 273
        Me.TextBox_NAPreis22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_NAPreis12
        '
        Me.TextBox_NAPreis12.Location = New System.Drawing.Point(226, 62)
        Me.TextBox_NAPreis12.MaxLength = 255
        Me.TextBox_NAPreis12.Name = "TextBox_NAPreis12"
        Me.TextBox_NAPreis12.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_NAPreis12.TabIndex = 272
        Me.TextBox_NAPreis12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_NAPreis41
        '
        Me.TextBox_NAPreis41.Location = New System.Drawing.Point(132, 134)
        Me.TextBox_NAPreis41.MaxLength = 255
        Me.TextBox_NAPreis41.Name = "TextBox_NAPreis41"
        Me.TextBox_NAPreis41.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_NAPreis41.TabIndex = 271
        Me.TextBox_NAPreis41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_NAPreis31
        '
        Me.TextBox_NAPreis31.Location = New System.Drawing.Point(132, 110)
        Me.TextBox_NAPreis31.MaxLength = 255
        Me.TextBox_NAPreis31.Name = "TextBox_NAPreis31"
        Me.TextBox_NAPreis31.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_NAPreis31.TabIndex = 270
        Me.TextBox_NAPreis31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_NAPreis21
        '
        Me.TextBox_NAPreis21.Location = New System.Drawing.Point(132, 86)
        Me.TextBox_NAPreis21.MaxLength = 255
        Me.TextBox_NAPreis21.Name = "TextBox_NAPreis21"
        Me.TextBox_NAPreis21.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_NAPreis21.TabIndex = 269
        Me.TextBox_NAPreis21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckBox_NAKeinRabatt
        '
        Me.CheckBox_NAKeinRabatt.AutoSize = True
        Me.CheckBox_NAKeinRabatt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_NAKeinRabatt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_NAKeinRabatt.Location = New System.Drawing.Point(517, 58)
        Me.CheckBox_NAKeinRabatt.Name = "CheckBox_NAKeinRabatt"
        Me.CheckBox_NAKeinRabatt.Size = New System.Drawing.Size(151, 17)
        Me.CheckBox_NAKeinRabatt.TabIndex = 268
        Me.CheckBox_NAKeinRabatt.Text = "Kundenrabatte (%) gesperrt"
        Me.CheckBox_NAKeinRabatt.UseVisualStyleBackColor = True
        '
        'lbl_PG4
        '
        Me.lbl_PG4.AutoSize = True
        Me.lbl_PG4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PG4.ForeColor = System.Drawing.Color.Gray
        Me.lbl_PG4.Location = New System.Drawing.Point(8, 135)
        Me.lbl_PG4.Name = "lbl_PG4"
        Me.lbl_PG4.Size = New System.Drawing.Size(63, 13)
        Me.lbl_PG4.TabIndex = 249
        Me.lbl_PG4.Text = "Spezialpreis"
        '
        'lbl_PG3
        '
        Me.lbl_PG3.AutoSize = True
        Me.lbl_PG3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PG3.ForeColor = System.Drawing.Color.Gray
        Me.lbl_PG3.Location = New System.Drawing.Point(8, 113)
        Me.lbl_PG3.Name = "lbl_PG3"
        Me.lbl_PG3.Size = New System.Drawing.Size(92, 13)
        Me.lbl_PG3.TabIndex = 248
        Me.lbl_PG3.Text = "Großhandelspreis:"
        '
        'lbl_PG2
        '
        Me.lbl_PG2.AutoSize = True
        Me.lbl_PG2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PG2.ForeColor = System.Drawing.Color.Gray
        Me.lbl_PG2.Location = New System.Drawing.Point(8, 90)
        Me.lbl_PG2.Name = "lbl_PG2"
        Me.lbl_PG2.Size = New System.Drawing.Size(69, 13)
        Me.lbl_PG2.TabIndex = 247
        Me.lbl_PG2.Text = "Händlerpreis:"
        '
        'lbl_PG1
        '
        Me.lbl_PG1.AutoSize = True
        Me.lbl_PG1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_PG1.ForeColor = System.Drawing.Color.Gray
        Me.lbl_PG1.Location = New System.Drawing.Point(8, 67)
        Me.lbl_PG1.Name = "lbl_PG1"
        Me.lbl_PG1.Size = New System.Drawing.Size(69, 13)
        Me.lbl_PG1.TabIndex = 246
        Me.lbl_PG1.Text = "Kundenpreis:"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label136.Location = New System.Drawing.Point(186, 38)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(13, 13)
        Me.Label136.TabIndex = 245
        Me.Label136.Text = "1"
        '
        'TextBox_NAPreis11
        '
        Me.TextBox_NAPreis11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox_NAPreis11.Location = New System.Drawing.Point(132, 62)
        Me.TextBox_NAPreis11.MaxLength = 255
        Me.TextBox_NAPreis11.Name = "TextBox_NAPreis11"
        Me.TextBox_NAPreis11.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_NAPreis11.TabIndex = 244
        Me.TextBox_NAPreis11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label134.Location = New System.Drawing.Point(8, 40)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(50, 13)
        Me.Label134.TabIndex = 243
        Me.Label134.Text = "ab Stück"
        '
        'lbl_NAStaffelpreisTitel
        '
        Me.lbl_NAStaffelpreisTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NAStaffelpreisTitel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_NAStaffelpreisTitel.Location = New System.Drawing.Point(5, 5)
        Me.lbl_NAStaffelpreisTitel.Name = "lbl_NAStaffelpreisTitel"
        Me.lbl_NAStaffelpreisTitel.Size = New System.Drawing.Size(391, 24)
        Me.lbl_NAStaffelpreisTitel.TabIndex = 179
        Me.lbl_NAStaffelpreisTitel.Text = "Preise und Staffelpreise"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label130.Location = New System.Drawing.Point(783, 98)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(95, 24)
        Me.Label130.TabIndex = 296
        Me.Label130.Text = "Allgemein"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label129.Location = New System.Drawing.Point(781, 234)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(58, 24)
        Me.Label129.TabIndex = 295
        Me.Label129.Text = "Lager"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label128.Location = New System.Drawing.Point(781, 327)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(81, 24)
        Me.Label128.TabIndex = 294
        Me.Label128.Text = "Lieferant"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label127.Location = New System.Drawing.Point(781, 497)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(108, 24)
        Me.Label127.TabIndex = 293
        Me.Label127.Text = "Onlineshop"
        '
        'TextBox_NALieferzeit
        '
        Me.TextBox_NALieferzeit.Location = New System.Drawing.Point(886, 464)
        Me.TextBox_NALieferzeit.MaxLength = 3
        Me.TextBox_NALieferzeit.Name = "TextBox_NALieferzeit"
        Me.TextBox_NALieferzeit.Size = New System.Drawing.Size(133, 20)
        Me.TextBox_NALieferzeit.TabIndex = 292
        Me.TextBox_NALieferzeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.ForeColor = System.Drawing.Color.Gray
        Me.Label126.Location = New System.Drawing.Point(784, 467)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(97, 13)
        Me.Label126.TabIndex = 291
        Me.Label126.Text = "Lieferzeit in Tagen:"
        '
        'TextBox_NAMindestbestellmenge
        '
        Me.TextBox_NAMindestbestellmenge.Location = New System.Drawing.Point(886, 439)
        Me.TextBox_NAMindestbestellmenge.MaxLength = 9
        Me.TextBox_NAMindestbestellmenge.Name = "TextBox_NAMindestbestellmenge"
        Me.TextBox_NAMindestbestellmenge.Size = New System.Drawing.Size(133, 20)
        Me.TextBox_NAMindestbestellmenge.TabIndex = 288
        Me.TextBox_NAMindestbestellmenge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.Gray
        Me.Label124.Location = New System.Drawing.Point(784, 442)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(95, 13)
    End Sub

End Class
