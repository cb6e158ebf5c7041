Partial Class frm_Hauptform
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Hauptform))
        Me.ListView_Wiedervorlage.GridLines = True
        Me.ListView_Wiedervorlage.HideSelection = False
        Me.ListView_Wiedervorlage.Location = New System.Drawing.Point(183, 24)
        Me.ListView_Wiedervorlage.MultiSelect = False
        Me.ListView_Wiedervorlage.Name = "ListView_Wiedervorlage"
        Me.ListView_Wiedervorlage.ShowItemToolTips = True
        Me.ListView_Wiedervorlage.Size = New System.Drawing.Size(234, 152)
        Me.ListView_Wiedervorlage.TabIndex = 53
        Me.ListView_Wiedervorlage.TabStop = False
        Me.ListView_Wiedervorlage.UseCompatibleStateImageBehavior = False
        Me.ListView_Wiedervorlage.View = System.Windows.Forms.View.Details
        '
        'ContextMenuWiedervorlage
        '
        Me.ContextMenuWiedervorlage.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem38, Me.ToolStripMenuItem39})
        Me.ContextMenuWiedervorlage.Name = "ContextMenuAuftragsPosVorschau"
        Me.ContextMenuWiedervorlage.Size = New System.Drawing.Size(226, 48)
        '
        'ToolStripMenuItem38
        '
        Me.ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        Me.ToolStripMenuItem38.Size = New System.Drawing.Size(225, 22)
        Me.ToolStripMenuItem38.Text = "Positionen als CSV speichern"
        '
        'ToolStripMenuItem39
        '
        Me.ToolStripMenuItem39.Name = "ToolStripMenuItem39"
        Me.ToolStripMenuItem39.Size = New System.Drawing.Size(225, 22)
        Me.ToolStripMenuItem39.Text = "Positionen drucken"
        '
        'btn_WValle
        '
        Me.btn_WValle.AllowDrop = True
        Me.btn_WValle.BackColor = System.Drawing.Color.White
        Me.btn_WValle.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_WValle.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_WValle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_WValle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_WValle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_WValle.Location = New System.Drawing.Point(334, 57)
        Me.btn_WValle.Name = "btn_WValle"
        Me.btn_WValle.Size = New System.Drawing.Size(105, 26)
        Me.btn_WValle.TabIndex = 316
        Me.btn_WValle.TabStop = False
        Me.btn_WValle.Text = "alle"
        Me.btn_WValle.UseVisualStyleBackColor = False
        '
        'btn_WVmonat
        '
        Me.btn_WVmonat.AllowDrop = True
        Me.btn_WVmonat.BackColor = System.Drawing.Color.White
        Me.btn_WVmonat.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_WVmonat.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_WVmonat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_WVmonat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_WVmonat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_WVmonat.Location = New System.Drawing.Point(126, 57)
        Me.btn_WVmonat.Name = "btn_WVmonat"
        Me.btn_WVmonat.Size = New System.Drawing.Size(105, 26)
        Me.btn_WVmonat.TabIndex = 315
        Me.btn_WVmonat.TabStop = False
        Me.btn_WVmonat.Text = "diesen Monat"
        Me.btn_WVmonat.UseVisualStyleBackColor = False
        '
        'btn_WVNachestenMonat
        '
        Me.btn_WVNachestenMonat.AllowDrop = True
        Me.btn_WVNachestenMonat.BackColor = System.Drawing.Color.White
        Me.btn_WVNachestenMonat.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_WVNachestenMonat.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_WVNachestenMonat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_WVNachestenMonat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_WVNachestenMonat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_WVNachestenMonat.Location = New System.Drawing.Point(230, 57)
        Me.btn_WVNachestenMonat.Name = "btn_WVNachestenMonat"
        Me.btn_WVNachestenMonat.Size = New System.Drawing.Size(105, 26)
        Me.btn_WVNachestenMonat.TabIndex = 314
        Me.btn_WVNachestenMonat.TabStop = False
        Me.btn_WVNachestenMonat.Text = "nächsten Monat"
        Me.btn_WVNachestenMonat.UseVisualStyleBackColor = False
        '
        'btn_WVheute
        '
        Me.btn_WVheute.AllowDrop = True
        Me.btn_WVheute.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_WVheute.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_WVheute.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_WVheute.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_WVheute.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_WVheute.ForeColor = System.Drawing.Color.White
        Me.btn_WVheute.Location = New System.Drawing.Point(22, 57)
        Me.btn_WVheute.Name = "btn_WVheute"
        Me.btn_WVheute.Size = New System.Drawing.Size(105, 26)
        Me.btn_WVheute.TabIndex = 313
        Me.btn_WVheute.TabStop = False
        Me.btn_WVheute.Text = "heute"
        Me.btn_WVheute.UseVisualStyleBackColor = False
        '
        'lbl_WiedervorlageTitel
        '
        Me.lbl_WiedervorlageTitel.AutoSize = True
        Me.lbl_WiedervorlageTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_WiedervorlageTitel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_WiedervorlageTitel.Location = New System.Drawing.Point(16, 14)
        Me.lbl_WiedervorlageTitel.Name = "lbl_WiedervorlageTitel"
        Me.lbl_WiedervorlageTitel.Size = New System.Drawing.Size(188, 31)
        Me.lbl_WiedervorlageTitel.TabIndex = 0
        Me.lbl_WiedervorlageTitel.Text = "Wiedervorlage"
        '
        'Panel_Berichte
        '
        Me.Panel_Berichte.BackColor = System.Drawing.Color.White
        Me.Panel_Berichte.Controls.Add(Me.Checkbox_Berichtdetails)
        Me.Panel_Berichte.Controls.Add(Me.Panel_BerichteUmVPE)
        Me.Panel_Berichte.Controls.Add(Me.DateTimePicker_Berichte)
        Me.Panel_Berichte.Controls.Add(Me.Label11)
        Me.Panel_Berichte.Controls.Add(Me.btn_Jahresbericht)
        Me.Panel_Berichte.Controls.Add(Me.btn_Monatsbericht)
        Me.Panel_Berichte.Controls.Add(Me.btn_Tagesbericht)
        Me.Panel_Berichte.Controls.Add(Me.Label8)
        Me.Panel_Berichte.Controls.Add(Me.Label32)
        Me.Panel_Berichte.Location = New System.Drawing.Point(2386, 65)
        Me.Panel_Berichte.Name = "Panel_Berichte"
        Me.Panel_Berichte.Size = New System.Drawing.Size(918, 542)
        Me.Panel_Berichte.TabIndex = 58
        Me.Panel_Berichte.Visible = False
        '
        'Checkbox_Berichtdetails
        '
        Me.Checkbox_Berichtdetails.AutoSize = True
        Me.Checkbox_Berichtdetails.Location = New System.Drawing.Point(696, 91)
        Me.Checkbox_Berichtdetails.Name = "Checkbox_Berichtdetails"
        Me.Checkbox_Berichtdetails.Size = New System.Drawing.Size(153, 17)
        Me.Checkbox_Berichtdetails.TabIndex = 348
        Me.Checkbox_Berichtdetails.Text = "Einzelaufträge nicht zeigen"
        Me.Checkbox_Berichtdetails.UseVisualStyleBackColor = True
        '
        'Panel_BerichteUmVPE
        '
        Me.Panel_BerichteUmVPE.BackColor = System.Drawing.Color.White
        Me.Panel_BerichteUmVPE.Location = New System.Drawing.Point(22, 124)
        Me.Panel_BerichteUmVPE.Name = "Panel_BerichteUmVPE"
        Me.Panel_BerichteUmVPE.Size = New System.Drawing.Size(756, 394)
        Me.Panel_BerichteUmVPE.TabIndex = 347
        '
        'DateTimePicker_Berichte
        '
        Me.DateTimePicker_Berichte.CustomFormat = ""
        Me.DateTimePicker_Berichte.Location = New System.Drawing.Point(22, 93)
        Me.DateTimePicker_Berichte.Name = "DateTimePicker_Berichte"
        Me.DateTimePicker_Berichte.Size = New System.Drawing.Size(201, 20)
        Me.DateTimePicker_Berichte.TabIndex = 346
        Me.DateTimePicker_Berichte.Value = New Date(2018, 10, 1, 13, 21, 6, 0)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(20, 77)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(87, 13)
        Me.Label11.TabIndex = 345
        Me.Label11.Text = "Berichtszeitraum:"
        '
        'btn_Jahresbericht
        '
        Me.btn_Jahresbericht.BackColor = System.Drawing.Color.White
        Me.btn_Jahresbericht.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Jahresbericht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Jahresbericht.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Jahresbericht.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Jahresbericht.Location = New System.Drawing.Point(541, 87)
        Me.btn_Jahresbericht.Name = "btn_Jahresbericht"
        Me.btn_Jahresbericht.Size = New System.Drawing.Size(149, 26)
        Me.btn_Jahresbericht.TabIndex = 313
        Me.btn_Jahresbericht.Text = "Jahresbericht"
        Me.btn_Jahresbericht.UseVisualStyleBackColor = False
        '
        'btn_Monatsbericht
        '
        Me.btn_Monatsbericht.BackColor = System.Drawing.Color.White
        Me.btn_Monatsbericht.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Monatsbericht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Monatsbericht.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Monatsbericht.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Monatsbericht.Location = New System.Drawing.Point(386, 87)
        Me.btn_Monatsbericht.Name = "btn_Monatsbericht"
        Me.btn_Monatsbericht.Size = New System.Drawing.Size(149, 26)
        Me.btn_Monatsbericht.TabIndex = 312
        Me.btn_Monatsbericht.Text = "Monatsbericht"
        Me.btn_Monatsbericht.UseVisualStyleBackColor = False
        '
        'btn_Tagesbericht
        '
        Me.btn_Tagesbericht.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_Tagesbericht.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Tagesbericht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Tagesbericht.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Tagesbericht.ForeColor = System.Drawing.Color.White
        Me.btn_Tagesbericht.Location = New System.Drawing.Point(231, 87)
        Me.btn_Tagesbericht.Name = "btn_Tagesbericht"
        Me.btn_Tagesbericht.Size = New System.Drawing.Size(149, 26)
        Me.btn_Tagesbericht.TabIndex = 311
        Me.btn_Tagesbericht.Text = "Tagesbericht"
        Me.btn_Tagesbericht.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(19, 47)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(279, 13)
        Me.Label8.TabIndex = 310
        Me.Label8.Text = "Wiederkehrende Erfolgsberichte für Tag, Monat oder Jahr"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Gray
        Me.Label32.Location = New System.Drawing.Point(16, 14)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(114, 31)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Berichte"
        '
        'Panel_Kassenbuch
        '
        Me.Panel_Kassenbuch.BackColor = System.Drawing.Color.White
        Me.Panel_Kassenbuch.Controls.Add(Me.lbl_datum)
        Me.Panel_Kassenbuch.Controls.Add(Me.Panel_Kassenbuchtools)
        Me.Panel_Kassenbuch.Controls.Add(Me.Panel_RundumKassenbuch)
        Me.Panel_Kassenbuch.Controls.Add(Me.btn_KB_rechts)
        Me.Panel_Kassenbuch.Controls.Add(Me.btn_KB_links)
        Me.Panel_Kassenbuch.Controls.Add(Me.btn_KB_reset)
        Me.Panel_Kassenbuch.Controls.Add(Me.Label140)
        Me.Panel_Kassenbuch.Controls.Add(Me.RadioButton_KB_Tag)
        Me.Panel_Kassenbuch.Controls.Add(Me.lbl_KB_Kassenstand)
        Me.Panel_Kassenbuch.Controls.Add(Me.RadioButton_KB_Monat)
        Me.Panel_Kassenbuch.Controls.Add(Me.Label137)
        Me.Panel_Kassenbuch.Controls.Add(Me.RadioButton_KB_Jahr)
        Me.Panel_Kassenbuch.Controls.Add(Me.lbl_KassenbuchTitel)
        Me.Panel_Kassenbuch.Location = New System.Drawing.Point(1394, 627)
        Me.Panel_Kassenbuch.Name = "Panel_Kassenbuch"
        Me.Panel_Kassenbuch.Size = New System.Drawing.Size(159, 598)
        Me.Panel_Kassenbuch.TabIndex = 59
        Me.Panel_Kassenbuch.Visible = False
        '
        'lbl_datum
        '
        Me.lbl_datum.BackColor = System.Drawing.Color.White
        Me.lbl_datum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_datum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_datum.Location = New System.Drawing.Point(320, 61)
        Me.lbl_datum.Name = "lbl_datum"
        Me.lbl_datum.Size = New System.Drawing.Size(128, 30)
        Me.lbl_datum.TabIndex = 325
        Me.lbl_datum.Text = "31. Dezember 2018"
        Me.lbl_datum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Kassenbuchtools
        '
        Me.Panel_Kassenbuchtools.Controls.Add(Me.DateTimePicker_Kassenbuch)
        Me.Panel_Kassenbuchtools.Controls.Add(Me.btn_KB_Buchen)
        Me.Panel_Kassenbuchtools.Controls.Add(Me.lbl_KB_einausgang)
        Me.Panel_Kassenbuchtools.Controls.Add(Me.btn_KB_Ausgang)
        Me.Panel_Kassenbuchtools.Controls.Add(Me.btn_KB_Eingang)
        Me.Panel_Kassenbuchtools.Controls.Add(Me.ComboBox_KB_Buchungstext)
        Me.Panel_Kassenbuchtools.Controls.Add(Me.textbox_KB_summe)
        Me.Panel_Kassenbuchtools.Controls.Add(Me.TextBox_KB_Zusatztext)
        Me.Panel_Kassenbuchtools.Controls.Add(Me.Label163)
        Me.Panel_Kassenbuchtools.Controls.Add(Me.lbl_zusatzinfos)
        Me.Panel_Kassenbuchtools.Controls.Add(Me.lbl_artdeseinganges)
        Me.Panel_Kassenbuchtools.Location = New System.Drawing.Point(13, 536)
        Me.Panel_Kassenbuchtools.Name = "Panel_Kassenbuchtools"
        Me.Panel_Kassenbuchtools.Size = New System.Drawing.Size(1005, 124)
        Me.Panel_Kassenbuchtools.TabIndex = 324
        '
        'DateTimePicker_Kassenbuch
        '
        Me.DateTimePicker_Kassenbuch.Location = New System.Drawing.Point(396, 17)
        Me.DateTimePicker_Kassenbuch.Name = "DateTimePicker_Kassenbuch"
        Me.DateTimePicker_Kassenbuch.Size = New System.Drawing.Size(283, 20)
        Me.DateTimePicker_Kassenbuch.TabIndex = 323
        Me.DateTimePicker_Kassenbuch.TabStop = False
        Me.DateTimePicker_Kassenbuch.Visible = False
        '
        'btn_KB_Buchen
        '
        Me.btn_KB_Buchen.BackColor = System.Drawing.Color.White
        Me.btn_KB_Buchen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_KB_Buchen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_KB_Buchen.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_KB_Buchen.ForeColor = System.Drawing.Color.Black
        Me.btn_KB_Buchen.Image = My.Resources.Resources.bargeld
        Me.btn_KB_Buchen.Location = New System.Drawing.Point(855, 3)
        Me.btn_KB_Buchen.Name = "btn_KB_Buchen"
        Me.btn_KB_Buchen.Size = New System.Drawing.Size(140, 101)
        Me.btn_KB_Buchen.TabIndex = 322
        Me.btn_KB_Buchen.TabStop = False
        Me.btn_KB_Buchen.Text = "Eingang buchen"
        Me.btn_KB_Buchen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_KB_Buchen.UseVisualStyleBackColor = False
        '
        'lbl_KB_einausgang
        '
        Me.lbl_KB_einausgang.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_KB_einausgang.ForeColor = System.Drawing.Color.Black
        Me.lbl_KB_einausgang.Location = New System.Drawing.Point(644, 48)
        Me.lbl_KB_einausgang.Name = "lbl_KB_einausgang"
        Me.lbl_KB_einausgang.Size = New System.Drawing.Size(175, 28)
        Me.lbl_KB_einausgang.TabIndex = 48
        Me.lbl_KB_einausgang.Text = "Kasseneingang"
        '
        'btn_KB_Ausgang
        '
        Me.btn_KB_Ausgang.BackColor = System.Drawing.Color.OrangeRed
        Me.btn_KB_Ausgang.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_KB_Ausgang.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_KB_Ausgang.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_KB_Ausgang.ForeColor = System.Drawing.Color.White
        Me.btn_KB_Ausgang.Location = New System.Drawing.Point(161, 1)
        Me.btn_KB_Ausgang.Name = "btn_KB_Ausgang"
        Me.btn_KB_Ausgang.Size = New System.Drawing.Size(149, 36)
        Me.btn_KB_Ausgang.TabIndex = 320
        Me.btn_KB_Ausgang.TabStop = False
        Me.btn_KB_Ausgang.Text = "Ausgang"
        Me.btn_KB_Ausgang.UseVisualStyleBackColor = False
        '
        'btn_KB_Eingang
        '
        Me.btn_KB_Eingang.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_KB_Eingang.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_KB_Eingang.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_KB_Eingang.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_KB_Eingang.ForeColor = System.Drawing.Color.White
        Me.btn_KB_Eingang.Location = New System.Drawing.Point(6, 1)
        Me.btn_KB_Eingang.Name = "btn_KB_Eingang"
        Me.btn_KB_Eingang.Size = New System.Drawing.Size(149, 36)
        Me.btn_KB_Eingang.TabIndex = 319
        Me.btn_KB_Eingang.TabStop = False
        Me.btn_KB_Eingang.Text = "Eingang"
        Me.btn_KB_Eingang.UseVisualStyleBackColor = False
        '
        'ComboBox_KB_Buchungstext
        '
        Me.ComboBox_KB_Buchungstext.BackColor = System.Drawing.Color.PaleGreen
        Me.ComboBox_KB_Buchungstext.FormattingEnabled = True
        Me.ComboBox_KB_Buchungstext.Items.AddRange(New Object() {"Tageslosung", "von Bank", "Privateinlage", "", "Lieferantenrechnung", "an Bank", "Privatentnahme", "Lohnauszahlung"})
        Me.ComboBox_KB_Buchungstext.Location = New System.Drawing.Point(125, 58)
        Me.ComboBox_KB_Buchungstext.Name = "ComboBox_KB_Buchungstext"
        Me.ComboBox_KB_Buchungstext.Size = New System.Drawing.Size(485, 21)
        Me.ComboBox_KB_Buchungstext.TabIndex = 1
        Me.ComboBox_KB_Buchungstext.TabStop = False
        '
        'textbox_KB_summe
        '
        Me.textbox_KB_summe.BackColor = System.Drawing.Color.PaleGreen
        Me.textbox_KB_summe.Location = New System.Drawing.Point(725, 84)
        Me.textbox_KB_summe.Name = "textbox_KB_summe"
        Me.textbox_KB_summe.Size = New System.Drawing.Size(77, 20)
        Me.textbox_KB_summe.TabIndex = 2
        Me.textbox_KB_summe.TabStop = False
        Me.textbox_KB_summe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_KB_Zusatztext
        '
        Me.TextBox_KB_Zusatztext.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox_KB_Zusatztext.Location = New System.Drawing.Point(125, 85)
        Me.TextBox_KB_Zusatztext.Name = "TextBox_KB_Zusatztext"
        Me.TextBox_KB_Zusatztext.Size = New System.Drawing.Size(485, 20)
        Me.TextBox_KB_Zusatztext.TabIndex = 3
        Me.TextBox_KB_Zusatztext.TabStop = False
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.ForeColor = System.Drawing.Color.Gray
        Me.Label163.Location = New System.Drawing.Point(646, 87)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(45, 13)
        Me.Label163.TabIndex = 47
        Me.Label163.Text = "Summe:"
        '
        'lbl_zusatzinfos
        '
        Me.lbl_zusatzinfos.AutoSize = True
        Me.lbl_zusatzinfos.ForeColor = System.Drawing.Color.Gray
        Me.lbl_zusatzinfos.Location = New System.Drawing.Point(7, 85)
        Me.lbl_zusatzinfos.Name = "lbl_zusatzinfos"
        Me.lbl_zusatzinfos.Size = New System.Drawing.Size(105, 13)
        Me.lbl_zusatzinfos.TabIndex = 46
        Me.lbl_zusatzinfos.Text = "Zusatzinformationen:"
        '
        'lbl_artdeseinganges
        '
        Me.lbl_artdeseinganges.AutoSize = True
        Me.lbl_artdeseinganges.ForeColor = System.Drawing.Color.Gray
        Me.lbl_artdeseinganges.Location = New System.Drawing.Point(7, 61)
        Me.lbl_artdeseinganges.Name = "lbl_artdeseinganges"
        Me.lbl_artdeseinganges.Size = New System.Drawing.Size(96, 13)
        Me.lbl_artdeseinganges.TabIndex = 45
        Me.lbl_artdeseinganges.Text = "Art des Einganges:"
        '
        'Panel_RundumKassenbuch
        '
        Me.Panel_RundumKassenbuch.Controls.Add(Me.listview_kassenbuch)
        Me.Panel_RundumKassenbuch.Location = New System.Drawing.Point(20, 100)
        Me.Panel_RundumKassenbuch.Name = "Panel_RundumKassenbuch"
        Me.Panel_RundumKassenbuch.Size = New System.Drawing.Size(983, 430)
        Me.Panel_RundumKassenbuch.TabIndex = 323
        '
        'listview_kassenbuch
        '
        Me.listview_kassenbuch.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.listview_kassenbuch.ContextMenuStrip = Me.ContextMenuStripKassenbuch
        Me.listview_kassenbuch.FullRowSelect = True
        Me.listview_kassenbuch.GridLines = True
        Me.listview_kassenbuch.HideSelection = False
        Me.listview_kassenbuch.Location = New System.Drawing.Point(148, 64)
        Me.listview_kassenbuch.Name = "listview_kassenbuch"
        Me.listview_kassenbuch.ShowItemToolTips = True
        Me.listview_kassenbuch.Size = New System.Drawing.Size(524, 204)
        Me.listview_kassenbuch.TabIndex = 45
        Me.listview_kassenbuch.TabStop = False
        Me.listview_kassenbuch.UseCompatibleStateImageBehavior = False
        Me.listview_kassenbuch.View = System.Windows.Forms.View.Details
        '
        'ContextMenuStripKassenbuch
        '
        Me.ContextMenuStripKassenbuch.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem16, Me.ToolStripMenuItem17})
        Me.ContextMenuStripKassenbuch.Name = "ContextMenuStripLagerListen"
        Me.ContextMenuStripKassenbuch.Size = New System.Drawing.Size(233, 48)
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(232, 22)
        Me.ToolStripMenuItem16.Text = "Kassenbuch drucken"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(232, 22)
        Me.ToolStripMenuItem17.Text = "Kassenbuch als CSV speichern"
        '
        'btn_KB_rechts
        '
        Me.btn_KB_rechts.AllowDrop = True
        Me.btn_KB_rechts.BackColor = System.Drawing.Color.White
        Me.btn_KB_rechts.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_KB_rechts.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_KB_rechts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KB_rechts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_KB_rechts.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_KB_rechts.Location = New System.Drawing.Point(451, 63)
        Me.btn_KB_rechts.Name = "btn_KB_rechts"
        Me.btn_KB_rechts.Size = New System.Drawing.Size(44, 26)
        Me.btn_KB_rechts.TabIndex = 318
        Me.btn_KB_rechts.TabStop = False
        Me.btn_KB_rechts.Text = "→"
        Me.btn_KB_rechts.UseVisualStyleBackColor = False
        '
        'btn_KB_links
        '
        Me.btn_KB_links.AllowDrop = True
        Me.btn_KB_links.BackColor = System.Drawing.Color.White
        Me.btn_KB_links.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_KB_links.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_KB_links.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KB_links.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_KB_links.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_KB_links.Location = New System.Drawing.Point(272, 63)
        Me.btn_KB_links.Name = "btn_KB_links"
        Me.btn_KB_links.Size = New System.Drawing.Size(44, 26)
        Me.btn_KB_links.TabIndex = 317
        Me.btn_KB_links.TabStop = False
        Me.btn_KB_links.Text = "←"
        Me.btn_KB_links.UseVisualStyleBackColor = False
        '
        'btn_KB_reset
        '
        Me.btn_KB_reset.AllowDrop = True
        Me.btn_KB_reset.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_KB_reset.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_KB_reset.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_KB_reset.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_KB_reset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_KB_reset.ForeColor = System.Drawing.Color.White
        Me.btn_KB_reset.Location = New System.Drawing.Point(499, 63)
        Me.btn_KB_reset.Name = "btn_KB_reset"
        Me.btn_KB_reset.Size = New System.Drawing.Size(124, 26)
        Me.btn_KB_reset.TabIndex = 316
        Me.btn_KB_reset.TabStop = False
        Me.btn_KB_reset.Text = "aktueller Monat"
        Me.btn_KB_reset.UseVisualStyleBackColor = False
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.ForeColor = System.Drawing.Color.Gray
        Me.Label140.Location = New System.Drawing.Point(21, 70)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(45, 13)
        Me.Label140.TabIndex = 18
        Me.Label140.Text = "Ansicht:"
        '
        'RadioButton_KB_Tag
        '
        Me.RadioButton_KB_Tag.AutoSize = True
        Me.RadioButton_KB_Tag.Location = New System.Drawing.Point(86, 68)
        Me.RadioButton_KB_Tag.Name = "RadioButton_KB_Tag"
        Me.RadioButton_KB_Tag.Size = New System.Drawing.Size(44, 17)
        Me.RadioButton_KB_Tag.TabIndex = 15
        Me.RadioButton_KB_Tag.Text = "Tag"
        Me.RadioButton_KB_Tag.UseVisualStyleBackColor = True
        '
        'lbl_KB_Kassenstand
        '
        Me.lbl_KB_Kassenstand.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_KB_Kassenstand.ForeColor = System.Drawing.Color.LimeGreen
        Me.lbl_KB_Kassenstand.Location = New System.Drawing.Point(828, 56)
        Me.lbl_KB_Kassenstand.Name = "lbl_KB_Kassenstand"
        Me.lbl_KB_Kassenstand.Size = New System.Drawing.Size(171, 35)
        Me.lbl_KB_Kassenstand.TabIndex = 47
        Me.lbl_KB_Kassenstand.Text = "39.999,93"
        Me.lbl_KB_Kassenstand.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioButton_KB_Monat
        '
        Me.RadioButton_KB_Monat.AutoSize = True
        Me.RadioButton_KB_Monat.Checked = True
        Me.RadioButton_KB_Monat.Location = New System.Drawing.Point(141, 68)
        Me.RadioButton_KB_Monat.Name = "RadioButton_KB_Monat"
        Me.RadioButton_KB_Monat.Size = New System.Drawing.Size(55, 17)
        Me.RadioButton_KB_Monat.TabIndex = 16
        Me.RadioButton_KB_Monat.TabStop = True
        Me.RadioButton_KB_Monat.Text = "Monat"
        Me.RadioButton_KB_Monat.UseVisualStyleBackColor = True
        '
        'Label137
        '
        Me.Label137.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label137.Location = New System.Drawing.Point(828, 41)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(171, 19)
        Me.Label137.TabIndex = 46
        Me.Label137.Text = "Aktueller Kassenbestand:"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioButton_KB_Jahr
        '
        Me.RadioButton_KB_Jahr.AutoSize = True
        Me.RadioButton_KB_Jahr.Location = New System.Drawing.Point(202, 68)
        Me.RadioButton_KB_Jahr.Name = "RadioButton_KB_Jahr"
        Me.RadioButton_KB_Jahr.Size = New System.Drawing.Size(45, 17)
        Me.RadioButton_KB_Jahr.TabIndex = 17
        Me.RadioButton_KB_Jahr.Text = "Jahr"
        Me.RadioButton_KB_Jahr.UseVisualStyleBackColor = True
        '
        'lbl_KassenbuchTitel
        '
        Me.lbl_KassenbuchTitel.AutoSize = True
        Me.lbl_KassenbuchTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_KassenbuchTitel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_KassenbuchTitel.Location = New System.Drawing.Point(16, 14)
        Me.lbl_KassenbuchTitel.Name = "lbl_KassenbuchTitel"
        Me.lbl_KassenbuchTitel.Size = New System.Drawing.Size(164, 31)
        Me.lbl_KassenbuchTitel.TabIndex = 0
        Me.lbl_KassenbuchTitel.Text = "Kassenbuch"
        '
        'Panel_Lager
        '
        Me.Panel_Lager.BackColor = System.Drawing.Color.White
        Me.Panel_Lager.Controls.Add(Me.Panel_Scanvorschau)
        Me.Panel_Lager.Controls.Add(Me.Panel_LagerZugangDetail)
        Me.Panel_Lager.Controls.Add(Me.LBL_Lagerwert)
        Me.Panel_Lager.Controls.Add(Me.Panel_Lieferscheinsuche)
        Me.Panel_Lager.Controls.Add(Me.Panel_Lagerzugang)
        Me.Panel_Lager.Controls.Add(Me.Panel_Lagerlisten)
        Me.Panel_Lager.Controls.Add(Me.btn_LLieferscheinsuche)
        Me.Panel_Lager.Controls.Add(Me.btn_LInventur)
        Me.Panel_Lager.Controls.Add(Me.btn_LBestellvorschlag)
        Me.Panel_Lager.Controls.Add(Me.btn_Lagerzugang)
        Me.Panel_Lager.Controls.Add(Me.btn_LBestellungerfassen)
        Me.Panel_Lager.Controls.Add(Me.Label70)
        Me.Panel_Lager.Controls.Add(Me.lbl_LagerTitel)
        Me.Panel_Lager.Location = New System.Drawing.Point(1144, 324)
        Me.Panel_Lager.Name = "Panel_Lager"
        Me.Panel_Lager.Size = New System.Drawing.Size(127, 363)
        Me.Panel_Lager.TabIndex = 60
        Me.Panel_Lager.Visible = False
        '
        'Panel_Scanvorschau
        '
        Me.Panel_Scanvorschau.BackColor = System.Drawing.Color.White
        Me.Panel_Scanvorschau.Controls.Add(Me.lbl_ScanvorschauInfo)
        Me.Panel_Scanvorschau.Controls.Add(Me.btn_Scanvorschauschliessen)
        Me.Panel_Scanvorschau.Controls.Add(Me.PictureBox_Scanvorschau)
        Me.Panel_Scanvorschau.Location = New System.Drawing.Point(242, 5)
        Me.Panel_Scanvorschau.Name = "Panel_Scanvorschau"
        Me.Panel_Scanvorschau.Size = New System.Drawing.Size(360, 39)
        Me.Panel_Scanvorschau.TabIndex = 357
        Me.Panel_Scanvorschau.Visible = False
        '
        'lbl_ScanvorschauInfo
        '
        Me.lbl_ScanvorschauInfo.AutoSize = True
        Me.lbl_ScanvorschauInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ScanvorschauInfo.ForeColor = System.Drawing.Color.Gray
        Me.lbl_ScanvorschauInfo.Location = New System.Drawing.Point(6, 578)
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
        Me.btn_Scanvorschauschliessen.Location = New System.Drawing.Point(294, 571)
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
        Me.PictureBox_Scanvorschau.Size = New System.Drawing.Size(420, 558)
        Me.PictureBox_Scanvorschau.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_Scanvorschau.TabIndex = 252
        Me.PictureBox_Scanvorschau.TabStop = False
        '
        'Panel_LagerZugangDetail
        '
        Me.Panel_LagerZugangDetail.Controls.Add(Me.lbl_LagerZugangArtikel)
        Me.Panel_LagerZugangDetail.Controls.Add(Me.btn_LagerzugangAbbrechen)
        Me.Panel_LagerZugangDetail.Controls.Add(Me.Label164)
        Me.Panel_LagerZugangDetail.Controls.Add(Me.btn_LagerzugangOk)
        Me.Panel_LagerZugangDetail.Controls.Add(Me.Label138)
        Me.Panel_LagerZugangDetail.Controls.Add(Me.TextBox_LagerZugangMenge)
        Me.Panel_LagerZugangDetail.Controls.Add(Me.TextBox_LagerZugangSN)
        Me.Panel_LagerZugangDetail.Location = New System.Drawing.Point(235, 101)
        Me.Panel_LagerZugangDetail.Name = "Panel_LagerZugangDetail"
        Me.Panel_LagerZugangDetail.Size = New System.Drawing.Size(428, 420)
        Me.Panel_LagerZugangDetail.TabIndex = 356
        Me.Panel_LagerZugangDetail.Visible = False
        '
        'lbl_LagerZugangArtikel
        '
        Me.lbl_LagerZugangArtikel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_LagerZugangArtikel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_LagerZugangArtikel.Location = New System.Drawing.Point(10, 8)
        Me.lbl_LagerZugangArtikel.Name = "lbl_LagerZugangArtikel"
        Me.lbl_LagerZugangArtikel.Size = New System.Drawing.Size(403, 31)
        Me.lbl_LagerZugangArtikel.TabIndex = 357
        Me.lbl_LagerZugangArtikel.Text = "10x Artikel XY"
        '
        'btn_LagerzugangAbbrechen
        '
        Me.btn_LagerzugangAbbrechen.BackColor = System.Drawing.Color.OrangeRed
        Me.btn_LagerzugangAbbrechen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_LagerzugangAbbrechen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_LagerzugangAbbrechen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_LagerzugangAbbrechen.ForeColor = System.Drawing.Color.White
        Me.btn_LagerzugangAbbrechen.Location = New System.Drawing.Point(233, 382)
        Me.btn_LagerzugangAbbrechen.Name = "btn_LagerzugangAbbrechen"
        Me.btn_LagerzugangAbbrechen.Size = New System.Drawing.Size(99, 26)
        Me.btn_LagerzugangAbbrechen.TabIndex = 356
        Me.btn_LagerzugangAbbrechen.TabStop = False
        Me.btn_LagerzugangAbbrechen.Text = "abbrechen"
        Me.btn_LagerzugangAbbrechen.UseVisualStyleBackColor = False
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.ForeColor = System.Drawing.Color.Gray
        Me.Label164.Location = New System.Drawing.Point(65, 49)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(83, 13)
        Me.Label164.TabIndex = 353
        Me.Label164.Text = "Seriennummern:"
        '
        'btn_LagerzugangOk
        '
        Me.btn_LagerzugangOk.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_LagerzugangOk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_LagerzugangOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_LagerzugangOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_LagerzugangOk.ForeColor = System.Drawing.Color.White
        Me.btn_LagerzugangOk.Location = New System.Drawing.Point(338, 382)
        Me.btn_LagerzugangOk.Name = "btn_LagerzugangOk"
        Me.btn_LagerzugangOk.Size = New System.Drawing.Size(74, 26)
        Me.btn_LagerzugangOk.TabIndex = 352
        Me.btn_LagerzugangOk.TabStop = False
        Me.btn_LagerzugangOk.Text = "Ok"
        Me.btn_LagerzugangOk.UseVisualStyleBackColor = False
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.ForeColor = System.Drawing.Color.Gray
        Me.Label138.Location = New System.Drawing.Point(12, 48)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(47, 13)
        Me.Label138.TabIndex = 340
        Me.Label138.Text = "Zugang:"
        '
        'TextBox_LagerZugangMenge
        '
        Me.TextBox_LagerZugangMenge.Location = New System.Drawing.Point(12, 66)
        Me.TextBox_LagerZugangMenge.MaxLength = 10
        Me.TextBox_LagerZugangMenge.Name = "TextBox_LagerZugangMenge"
        Me.TextBox_LagerZugangMenge.Size = New System.Drawing.Size(51, 20)
        Me.TextBox_LagerZugangMenge.TabIndex = 339
        Me.TextBox_LagerZugangMenge.TabStop = False
        Me.TextBox_LagerZugangMenge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_LagerZugangSN
        '
        Me.TextBox_LagerZugangSN.Location = New System.Drawing.Point(68, 66)
        Me.TextBox_LagerZugangSN.MaxLength = 32000
        Me.TextBox_LagerZugangSN.Multiline = True
        Me.TextBox_LagerZugangSN.Name = "TextBox_LagerZugangSN"
        Me.TextBox_LagerZugangSN.Size = New System.Drawing.Size(345, 308)
        Me.TextBox_LagerZugangSN.TabIndex = 338
        Me.TextBox_LagerZugangSN.TabStop = False
        '
        'LBL_Lagerwert
        '
        Me.LBL_Lagerwert.AutoSize = True
        Me.LBL_Lagerwert.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Lagerwert.ForeColor = System.Drawing.Color.LimeGreen
        Me.LBL_Lagerwert.Location = New System.Drawing.Point(533, 36)
        Me.LBL_Lagerwert.Name = "LBL_Lagerwert"
        Me.LBL_Lagerwert.Size = New System.Drawing.Size(243, 24)
        Me.LBL_Lagerwert.TabIndex = 314
        Me.LBL_Lagerwert.Text = "Stückzahl: ?? Lagerwert:  ??"
        Me.LBL_Lagerwert.Visible = False
        '
        'Panel_Lieferscheinsuche
        '
        Me.Panel_Lieferscheinsuche.Controls.Add(Me.ListBox_Lieferscheine)
        Me.Panel_Lieferscheinsuche.Controls.Add(Me.lbl_LieferscheinGefundenAnzahl)
        Me.Panel_Lieferscheinsuche.Controls.Add(Me.lbl_LSSN)
        Me.Panel_Lieferscheinsuche.Controls.Add(Me.lbl_LSLS)
        Me.Panel_Lieferscheinsuche.Controls.Add(Me.RichTextBox_LSSN)
        Me.Panel_Lieferscheinsuche.Controls.Add(Me.Label34)
        Me.Panel_Lieferscheinsuche.Controls.Add(Me.btn_LieferscheinSucheStarten)
        Me.Panel_Lieferscheinsuche.Controls.Add(Me.Label179)
        Me.Panel_Lieferscheinsuche.Controls.Add(Me.TextBox_Lieferscheinsuche)
        Me.Panel_Lieferscheinsuche.Controls.Add(Me.ListView_Lieferscheinsuche)
        Me.Panel_Lieferscheinsuche.Location = New System.Drawing.Point(1034, 89)
        Me.Panel_Lieferscheinsuche.Name = "Panel_Lieferscheinsuche"
        Me.Panel_Lieferscheinsuche.Size = New System.Drawing.Size(399, 371)
        Me.Panel_Lieferscheinsuche.TabIndex = 313
        Me.Panel_Lieferscheinsuche.Visible = False
        '
        'ListBox_Lieferscheine
        '
        Me.ListBox_Lieferscheine.FormattingEnabled = True
        Me.ListBox_Lieferscheine.Location = New System.Drawing.Point(11, 221)
        Me.ListBox_Lieferscheine.Name = "ListBox_Lieferscheine"
        Me.ListBox_Lieferscheine.Size = New System.Drawing.Size(454, 121)
        Me.ListBox_Lieferscheine.TabIndex = 344
        '
        'lbl_LieferscheinGefundenAnzahl
        '
        Me.lbl_LieferscheinGefundenAnzahl.AutoSize = True
        Me.lbl_LieferscheinGefundenAnzahl.ForeColor = System.Drawing.Color.Gray
        Me.lbl_LieferscheinGefundenAnzahl.Location = New System.Drawing.Point(482, 38)
        Me.lbl_LieferscheinGefundenAnzahl.Name = "lbl_LieferscheinGefundenAnzahl"
        Me.lbl_LieferscheinGefundenAnzahl.Size = New System.Drawing.Size(182, 13)
        Me.lbl_LieferscheinGefundenAnzahl.TabIndex = 343
        Me.lbl_LieferscheinGefundenAnzahl.Text = "0 Lagerzugangspositionen gefunden."
        Me.lbl_LieferscheinGefundenAnzahl.Visible = False
        '
        'lbl_LSSN
        '
        Me.lbl_LSSN.AutoSize = True
        Me.lbl_LSSN.ForeColor = System.Drawing.Color.Gray
        Me.lbl_LSSN.Location = New System.Drawing.Point(475, 203)
        Me.lbl_LSSN.Name = "lbl_LSSN"
        Me.lbl_LSSN.Size = New System.Drawing.Size(197, 13)
        Me.lbl_LSSN.TabIndex = 342
        Me.lbl_LSSN.Text = "Seriennummer(n) im gewählten Vorgang:"
        '
        'lbl_LSLS
        '
        Me.lbl_LSLS.AutoSize = True
        Me.lbl_LSLS.ForeColor = System.Drawing.Color.Gray
        Me.lbl_LSLS.Location = New System.Drawing.Point(11, 203)
        Me.lbl_LSLS.Name = "lbl_LSLS"
        Me.lbl_LSLS.Size = New System.Drawing.Size(95, 13)
        Me.lbl_LSLS.TabIndex = 341
        Me.lbl_LSLS.Text = "Lieferscheinscans:"
        '
        'RichTextBox_LSSN
        '
        Me.RichTextBox_LSSN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_LSSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox_LSSN.Location = New System.Drawing.Point(478, 221)
        Me.RichTextBox_LSSN.Name = "RichTextBox_LSSN"
        Me.RichTextBox_LSSN.Size = New System.Drawing.Size(342, 121)
        Me.RichTextBox_LSSN.TabIndex = 340
        Me.RichTextBox_LSSN.Text = ""
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Gray
        Me.Label34.Location = New System.Drawing.Point(11, 10)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(430, 13)
        Me.Label34.TabIndex = 338
        Me.Label34.Text = "Suche nach Seriennummer, Lieferscheinnummern, Lieferscheinscans und Bestellnummer" &
    "n"
        '
        'btn_LieferscheinSucheStarten
        '
        Me.btn_LieferscheinSucheStarten.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_LieferscheinSucheStarten.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_LieferscheinSucheStarten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_LieferscheinSucheStarten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_LieferscheinSucheStarten.ForeColor = System.Drawing.Color.White
        Me.btn_LieferscheinSucheStarten.Location = New System.Drawing.Point(323, 35)
        Me.btn_LieferscheinSucheStarten.Name = "btn_LieferscheinSucheStarten"
        Me.btn_LieferscheinSucheStarten.Size = New System.Drawing.Size(141, 20)
        Me.btn_LieferscheinSucheStarten.TabIndex = 335
        Me.btn_LieferscheinSucheStarten.Text = "Suche starten"
        Me.btn_LieferscheinSucheStarten.UseVisualStyleBackColor = False
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.ForeColor = System.Drawing.Color.Gray
        Me.Label179.Location = New System.Drawing.Point(9, 38)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(64, 13)
        Me.Label179.TabIndex = 336
        Me.Label179.Text = "Suchbegriff:"
        '
        'TextBox_Lieferscheinsuche
        '
        Me.TextBox_Lieferscheinsuche.Location = New System.Drawing.Point(84, 35)
        Me.TextBox_Lieferscheinsuche.MaxLength = 255
        Me.TextBox_Lieferscheinsuche.Name = "TextBox_Lieferscheinsuche"
        Me.TextBox_Lieferscheinsuche.Size = New System.Drawing.Size(233, 20)
        Me.TextBox_Lieferscheinsuche.TabIndex = 337
        Me.TextBox_Lieferscheinsuche.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ListView_Lieferscheinsuche
        '
        Me.ListView_Lieferscheinsuche.AllowDrop = True
        Me.ListView_Lieferscheinsuche.BackColor = System.Drawing.Color.White
        Me.ListView_Lieferscheinsuche.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView_Lieferscheinsuche.ContextMenuStrip = Me.ContextMenuStripLieferscheinsuche
        Me.ListView_Lieferscheinsuche.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_Lieferscheinsuche.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListView_Lieferscheinsuche.FullRowSelect = True
        Me.ListView_Lieferscheinsuche.GridLines = True
        Me.ListView_Lieferscheinsuche.HideSelection = False
        Me.ListView_Lieferscheinsuche.Location = New System.Drawing.Point(11, 64)
        Me.ListView_Lieferscheinsuche.MultiSelect = False
        Me.ListView_Lieferscheinsuche.Name = "ListView_Lieferscheinsuche"
        Me.ListView_Lieferscheinsuche.ShowItemToolTips = True
        Me.ListView_Lieferscheinsuche.Size = New System.Drawing.Size(809, 131)
        Me.ListView_Lieferscheinsuche.TabIndex = 36
        Me.ListView_Lieferscheinsuche.TabStop = False
        Me.ListView_Lieferscheinsuche.UseCompatibleStateImageBehavior = False
        Me.ListView_Lieferscheinsuche.View = System.Windows.Forms.View.Details
        '
        'ContextMenuStripLieferscheinsuche
        '
        Me.ContextMenuStripLieferscheinsuche.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem18, Me.ToolStripMenuItem19})
        Me.ContextMenuStripLieferscheinsuche.Name = "ContextMenuStripLagerListen"
        Me.ContextMenuStripLieferscheinsuche.Size = New System.Drawing.Size(194, 48)
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(193, 22)
        Me.ToolStripMenuItem18.Text = "Liste drucken"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(193, 22)
        Me.ToolStripMenuItem19.Text = "Liste als CSV speichern"
        '
        'Panel_Lagerzugang
        '
        Me.Panel_Lagerzugang.Controls.Add(Me.btn_ZubuchungAbbrechnen)
        Me.Panel_Lagerzugang.Controls.Add(Me.btn_BestellungArchivieren)
        Me.Panel_Lagerzugang.Controls.Add(Me.btn_LagerZubuchen)
        Me.Panel_Lagerzugang.Controls.Add(Me.Label155)
        Me.Panel_Lagerzugang.Controls.Add(Me.ListView_LagerzugangPositionen)
        Me.Panel_Lagerzugang.Controls.Add(Me.DateTimePicker_Lieferscheindatum)
        Me.Panel_Lagerzugang.Controls.Add(Me.Label162)
        Me.Panel_Lagerzugang.Controls.Add(Me.Label71)
        Me.Panel_Lagerzugang.Controls.Add(Me.Label139)
        Me.Panel_Lagerzugang.Controls.Add(Me.ListView_Bestellungen)
        Me.Panel_Lagerzugang.Controls.Add(Me.TextBox_LagerzugangLieferscheinnummer)
        Me.Panel_Lagerzugang.Controls.Add(Me.btn_LieferscheinScan)
        Me.Panel_Lagerzugang.Location = New System.Drawing.Point(22, 107)
        Me.Panel_Lagerzugang.Name = "Panel_Lagerzugang"
        Me.Panel_Lagerzugang.Size = New System.Drawing.Size(981, 519)
        Me.Panel_Lagerzugang.TabIndex = 312
        Me.Panel_Lagerzugang.Visible = False
        '
        'btn_ZubuchungAbbrechnen
        '
        Me.btn_ZubuchungAbbrechnen.BackColor = System.Drawing.Color.OrangeRed
        Me.btn_ZubuchungAbbrechnen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ZubuchungAbbrechnen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_ZubuchungAbbrechnen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ZubuchungAbbrechnen.ForeColor = System.Drawing.Color.White
        Me.btn_ZubuchungAbbrechnen.Location = New System.Drawing.Point(285, 447)
        Me.btn_ZubuchungAbbrechnen.Name = "btn_ZubuchungAbbrechnen"
        Me.btn_ZubuchungAbbrechnen.Size = New System.Drawing.Size(184, 26)
        Me.btn_ZubuchungAbbrechnen.TabIndex = 355
        Me.btn_ZubuchungAbbrechnen.TabStop = False
        Me.btn_ZubuchungAbbrechnen.Text = "Zubuchung abbrechen"
        Me.btn_ZubuchungAbbrechnen.UseVisualStyleBackColor = False
        '
        'btn_BestellungArchivieren
        '
        Me.btn_BestellungArchivieren.BackColor = System.Drawing.Color.White
        Me.btn_BestellungArchivieren.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_BestellungArchivieren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BestellungArchivieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_BestellungArchivieren.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_BestellungArchivieren.Location = New System.Drawing.Point(11, 447)
        Me.btn_BestellungArchivieren.Name = "btn_BestellungArchivieren"
        Me.btn_BestellungArchivieren.Size = New System.Drawing.Size(268, 26)
        Me.btn_BestellungArchivieren.TabIndex = 353
        Me.btn_BestellungArchivieren.TabStop = False
        Me.btn_BestellungArchivieren.Text = "Bestellung ohne Zubuchung archivieren"
        Me.btn_BestellungArchivieren.UseVisualStyleBackColor = False
        '
        'btn_LagerZubuchen
        '
        Me.btn_LagerZubuchen.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_LagerZubuchen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_LagerZubuchen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_LagerZubuchen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_LagerZubuchen.ForeColor = System.Drawing.Color.White
        Me.btn_LagerZubuchen.Location = New System.Drawing.Point(768, 448)
        Me.btn_LagerZubuchen.Name = "btn_LagerZubuchen"
        Me.btn_LagerZubuchen.Size = New System.Drawing.Size(175, 26)
        Me.btn_LagerZubuchen.TabIndex = 351
        Me.btn_LagerZubuchen.TabStop = False
        Me.btn_LagerZubuchen.Text = "Lagerstand zubuchen"
        Me.btn_LagerZubuchen.UseVisualStyleBackColor = False
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.ForeColor = System.Drawing.Color.Gray
        Me.Label155.Location = New System.Drawing.Point(8, 182)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(154, 13)
        Me.Label155.TabIndex = 344
        Me.Label155.Text = "Artikel zubuchen (Doppelklick):"
        '
        'ListView_LagerzugangPositionen
        '
        Me.ListView_LagerzugangPositionen.AllowDrop = True
        Me.ListView_LagerzugangPositionen.BackColor = System.Drawing.Color.White
        Me.ListView_LagerzugangPositionen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView_LagerzugangPositionen.ContextMenuStrip = Me.ContextMenuStripLieferscheinsuche
        Me.ListView_LagerzugangPositionen.Enabled = False
        Me.ListView_LagerzugangPositionen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_LagerzugangPositionen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListView_LagerzugangPositionen.FullRowSelect = True
        Me.ListView_LagerzugangPositionen.GridLines = True
        Me.ListView_LagerzugangPositionen.HideSelection = False
        Me.ListView_LagerzugangPositionen.Location = New System.Drawing.Point(11, 200)
        Me.ListView_LagerzugangPositionen.MultiSelect = False
        Me.ListView_LagerzugangPositionen.Name = "ListView_LagerzugangPositionen"
        Me.ListView_LagerzugangPositionen.ShowItemToolTips = True
        Me.ListView_LagerzugangPositionen.Size = New System.Drawing.Size(935, 237)
        Me.ListView_LagerzugangPositionen.TabIndex = 343
        Me.ListView_LagerzugangPositionen.TabStop = False
        Me.ListView_LagerzugangPositionen.UseCompatibleStateImageBehavior = False
        Me.ListView_LagerzugangPositionen.View = System.Windows.Forms.View.Details
        '
        'DateTimePicker_Lieferscheindatum
        '
        Me.DateTimePicker_Lieferscheindatum.Location = New System.Drawing.Point(467, 146)
        Me.DateTimePicker_Lieferscheindatum.Name = "DateTimePicker_Lieferscheindatum"
        Me.DateTimePicker_Lieferscheindatum.Size = New System.Drawing.Size(200, 20)
        Me.DateTimePicker_Lieferscheindatum.TabIndex = 349
        Me.DateTimePicker_Lieferscheindatum.TabStop = False
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.ForeColor = System.Drawing.Color.Gray
        Me.Label162.Location = New System.Drawing.Point(352, 148)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(96, 13)
        Me.Label162.TabIndex = 348
        Me.Label162.Text = "Lieferscheindatum:"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.ForeColor = System.Drawing.Color.Gray
        Me.Label71.Location = New System.Drawing.Point(7, 12)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(106, 13)
        Me.Label71.TabIndex = 339
        Me.Label71.Text = "Offene Bestellungen:"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.ForeColor = System.Drawing.Color.Gray
        Me.Label139.Location = New System.Drawing.Point(11, 148)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(104, 13)
        Me.Label139.TabIndex = 344
        Me.Label139.Text = "Lieferscheinnummer:"
        '
        'ListView_Bestellungen
        '
        Me.ListView_Bestellungen.AllowDrop = True
        Me.ListView_Bestellungen.BackColor = System.Drawing.Color.White
        Me.ListView_Bestellungen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView_Bestellungen.ContextMenuStrip = Me.ContextMenuStripLieferscheinsuche
        Me.ListView_Bestellungen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_Bestellungen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ListView_Bestellungen.FullRowSelect = True
        Me.ListView_Bestellungen.GridLines = True
        Me.ListView_Bestellungen.HideSelection = False
        Me.ListView_Bestellungen.Location = New System.Drawing.Point(11, 30)
        Me.ListView_Bestellungen.MultiSelect = False
        Me.ListView_Bestellungen.Name = "ListView_Bestellungen"
        Me.ListView_Bestellungen.ShowItemToolTips = True
        Me.ListView_Bestellungen.Size = New System.Drawing.Size(935, 110)
        Me.ListView_Bestellungen.TabIndex = 37
        Me.ListView_Bestellungen.TabStop = False
        Me.ListView_Bestellungen.UseCompatibleStateImageBehavior = False
        Me.ListView_Bestellungen.View = System.Windows.Forms.View.Details
        '
        'TextBox_LagerzugangLieferscheinnummer
        '
        Me.TextBox_LagerzugangLieferscheinnummer.Location = New System.Drawing.Point(126, 145)
        Me.TextBox_LagerzugangLieferscheinnummer.MaxLength = 50
        Me.TextBox_LagerzugangLieferscheinnummer.Name = "TextBox_LagerzugangLieferscheinnummer"
        Me.TextBox_LagerzugangLieferscheinnummer.Size = New System.Drawing.Size(200, 20)
        Me.TextBox_LagerzugangLieferscheinnummer.TabIndex = 345
        Me.TextBox_LagerzugangLieferscheinnummer.TabStop = False
        '
        'btn_LieferscheinScan
        '
        Me.btn_LieferscheinScan.BackColor = System.Drawing.Color.White
        Me.btn_LieferscheinScan.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_LieferscheinScan.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btn_LieferscheinScan.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btn_LieferscheinScan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_LieferscheinScan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_LieferscheinScan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_LieferscheinScan.Image = CType(resources.GetObject("btn_LieferscheinScan.Image"), System.Drawing.Image)
        Me.btn_LieferscheinScan.Location = New System.Drawing.Point(777, 145)
        Me.btn_LieferscheinScan.Name = "btn_LieferscheinScan"
        Me.btn_LieferscheinScan.Size = New System.Drawing.Size(191, 53)
    End Sub

End Class
