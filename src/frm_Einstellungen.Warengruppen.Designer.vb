Partial Class frm_Einstellungen
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'Label134
        '
        Label134.Text = "10 MBit Netzwerk oder  WLAN "
        '
        'Panel16
        '
        Panel16.BackColor = Color.Red
        Panel16.Controls.Add(Label132)
        Panel16.ForeColor = Color.White
        Panel16.Location = New Point(19, 216)
        Panel16.Name = "Panel16"
        Panel16.Size = New Size(254, 21)
        Panel16.TabIndex = 293
        '
        'Label132
        '
        Label132.AutoSize = True
        Label132.Location = New Point(3, 4)
        Label132.Name = "Label132"
        Label132.Size = New Size(97, 13)
        Label132.TabIndex = 0
        Label132.Text = "100 MBit Netzwerk"
        '
        'Panel15
        '
        Panel15.BackColor = Color.LimeGreen
        Panel15.Controls.Add(Label131)
        Panel15.Location = New Point(19, 192)
        Panel15.Name = "Panel15"
        Panel15.Size = New Size(159, 21)
        Panel15.TabIndex = 292
        '
        'Label131
        '
        Label131.AutoSize = True
        Label131.ForeColor = Color.White
        Label131.Location = New Point(3, 4)
        Label131.Name = "Label131"
        Label131.Size = New Size(142, 13)
        Label131.TabIndex = 0
        Label131.Text = "1 GBit Netzwerk / USB-SSD"
        '
        'Label141
        '
        Label141.AutoSize = True
        Label141.Location = New Point(276, 220)
        Label141.Name = "Label141"
        Label141.Size = New Size(56, 13)
        Label141.TabIndex = 302
        Label141.Text = "35.000 ms"
        '
        'Label140
        '
        Label140.AutoSize = True
        Label140.Location = New Point(185, 196)
        Label140.Name = "Label140"
        Label140.Size = New Size(56, 13)
        Label140.TabIndex = 301
        Label140.Text = "22.000 ms"
        '
        'Label139
        '
        Label139.AutoSize = True
        Label139.Location = New Point(134, 172)
        Label139.Name = "Label139"
        Label139.Size = New Size(56, 13)
        Label139.TabIndex = 300
        Label139.Text = "15.000 ms"
        '
        'Label137
        '
        Label137.AutoSize = True
        Label137.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label137.ForeColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Label137.Location = New Point(45, 126)
        Label137.Name = "Label137"
        Label137.Size = New Size(54, 13)
        Label137.TabIndex = 299
        Label137.Text = "OPTIMAL"
        '
        'Panel20
        '
        Panel20.BackColor = Color.Black
        Panel20.Location = New Point(226, 125)
        Panel20.Name = "Panel20"
        Panel20.Size = New Size(1, 163)
        Panel20.TabIndex = 297
        '
        'Label136
        '
        Label136.AutoSize = True
        Label136.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label136.ForeColor = Color.Red
        Label136.Location = New Point(248, 126)
        Label136.Name = "Label136"
        Label136.Size = New Size(72, 13)
        Label136.TabIndex = 298
        Label136.Text = "INEFFIZIENT"
        '
        'Label135
        '
        Label135.AutoSize = True
        Label135.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label135.ForeColor = Color.Black
        Label135.Location = New Point(169, 126)
        Label135.Name = "Label135"
        Label135.Size = New Size(22, 13)
        Label135.TabIndex = 297
        Label135.Text = "OK"
        '
        'Panel19
        '
        Panel19.BackColor = Color.Black
        Panel19.Location = New Point(135, 125)
        Panel19.Name = "Panel19"
        Panel19.Size = New Size(1, 163)
        Panel19.TabIndex = 296
        '
        'Panel10
        '
        Panel10.BackColor = Color.LimeGreen
        Panel10.Controls.Add(Label97)
        Panel10.Location = New Point(19, 168)
        Panel10.Name = "Panel10"
        Panel10.Size = New Size(110, 21)
        Panel10.TabIndex = 291
        '
        'Label97
        '
        Label97.AutoSize = True
        Label97.ForeColor = Color.White
        Label97.Location = New Point(3, 4)
        Label97.Name = "Label97"
        Label97.Size = New Size(83, 13)
        Label97.TabIndex = 0
        Label97.Text = "5 MultiGBit NAS"
        '
        'Panel7
        '
        Panel7.BackColor = Color.LimeGreen
        Panel7.Controls.Add(Label31)
        Panel7.Location = New Point(19, 144)
        Panel7.Name = "Panel7"
        Panel7.Size = New Size(43, 21)
        Panel7.TabIndex = 290
        '
        'Label31
        '
        Label31.AutoSize = True
        Label31.ForeColor = Color.White
        Label31.Location = New Point(4, 4)
        Label31.Name = "Label31"
        Label31.Size = New Size(29, 13)
        Label31.TabIndex = 1
        Label31.Text = "lokal"
        '
        'ProgressBar_Speedtest
        '
        ProgressBar_Speedtest.ForeColor = Color.Green
        ProgressBar_Speedtest.Location = New Point(18, 100)
        ProgressBar_Speedtest.Name = "ProgressBar_Speedtest"
        ProgressBar_Speedtest.Size = New Size(315, 17)
        ProgressBar_Speedtest.TabIndex = 285
        ProgressBar_Speedtest.Value = 1
        '
        'btn_Speedtest
        '
        btn_Speedtest.BackColor = Color.White
        btn_Speedtest.FlatAppearance.BorderColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btn_Speedtest.FlatStyle = FlatStyle.Popup
        btn_Speedtest.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btn_Speedtest.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btn_Speedtest.Location = New Point(18, 72)
        btn_Speedtest.Name = "btn_Speedtest"
        btn_Speedtest.Size = New Size(315, 26)
        btn_Speedtest.TabIndex = 284
        btn_Speedtest.Text = "Test starten"
        btn_Speedtest.UseVisualStyleBackColor = False
        '
        'Label36
        '
        Label36.AutoSize = True
        Label36.Font = New Font("Microsoft Sans Serif", 20.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label36.ForeColor = Color.Gray
        Label36.Location = New Point(12, 10)
        Label36.Name = "Label36"
        Label36.Size = New Size(235, 31)
        Label36.TabIndex = 0
        Label36.Text = "System Speedtest"
        '
        'Label37
        '
        Label37.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label37.ForeColor = Color.Gray
        Label37.Location = New Point(15, 47)
        Label37.Name = "Label37"
        Label37.Size = New Size(330, 20)
        Label37.TabIndex = 15
        Label37.Text = "Bewerten Sie die Schreibperformance und die Gesamtleistung"
        '
        'Label96
        '
        Label96.AutoSize = True
        Label96.Location = New Point(68, 148)
        Label96.Name = "Label96"
        Label96.Size = New Size(50, 13)
        Label96.TabIndex = 0
        Label96.Text = "6.000 ms"
        '
        'Panel_Warengruppen
        '
        Panel_Warengruppen.AutoScroll = True
        Panel_Warengruppen.BackColor = Color.White
        Panel_Warengruppen.Controls.Add(btn_Sendungsverfolgung)
        Panel_Warengruppen.Controls.Add(TextBox_Trackinglink)
        Panel_Warengruppen.Controls.Add(Label198)
        Panel_Warengruppen.Controls.Add(Panel_Preiserhoehung)
        Panel_Warengruppen.Controls.Add(TextBox_WGSteuersatz)
        Panel_Warengruppen.Controls.Add(Label120)
        Panel_Warengruppen.Controls.Add(Label119)
        Panel_Warengruppen.Controls.Add(CheckBox_WGNichtImShop)
        Panel_Warengruppen.Controls.Add(CheckBox_NLNichtImShop)
        Panel_Warengruppen.Controls.Add(TextBox_NLSteuer)
        Panel_Warengruppen.Controls.Add(Label118)
        Panel_Warengruppen.Controls.Add(TextBox_NLKuerzel)
        Panel_Warengruppen.Controls.Add(Label117)
        Panel_Warengruppen.Controls.Add(TextBox_NLPreis)
        Panel_Warengruppen.Controls.Add(Label116)
        Panel_Warengruppen.Controls.Add(TextBox_NLKG)
        Panel_Warengruppen.Controls.Add(Label115)
        Panel_Warengruppen.Controls.Add(TextBox_NLLand)
        Panel_Warengruppen.Controls.Add(Label113)
        Panel_Warengruppen.Controls.Add(btn_NLNeu)
        Panel_Warengruppen.Controls.Add(btn_NLSpeichern)
        Panel_Warengruppen.Controls.Add(btn_NLLoeschen)
        Panel_Warengruppen.Controls.Add(TextBox_NLBezeichnung)
        Panel_Warengruppen.Controls.Add(Label114)
        Panel_Warengruppen.Controls.Add(TextBox_WGKuerzel)
        Panel_Warengruppen.Controls.Add(Label112)
        Panel_Warengruppen.Controls.Add(btn_WGNeu)
        Panel_Warengruppen.Controls.Add(btn_WGSpeichern)
        Panel_Warengruppen.Controls.Add(btn_WGPosDown)
        Panel_Warengruppen.Controls.Add(btn_WGPosup)
        Panel_Warengruppen.Controls.Add(btn_WGloeschen)
        Panel_Warengruppen.Controls.Add(TextBox_WGBezeichnung)
        Panel_Warengruppen.Controls.Add(Label111)
        Panel_Warengruppen.Controls.Add(Panel_RundUmNebenleistungenListview)
        Panel_Warengruppen.Controls.Add(Panel_RundUmWarengruppenListview)
        Panel_Warengruppen.Controls.Add(Label109)
        Panel_Warengruppen.Controls.Add(Label110)
        Panel_Warengruppen.Controls.Add(Panel12)
        Panel_Warengruppen.Controls.Add(Label35)
        Panel_Warengruppen.Controls.Add(Label1)
        Panel_Warengruppen.Location = New Point(240, 126)
        Panel_Warengruppen.Name = "Panel_Warengruppen"
        Panel_Warengruppen.Size = New Size(282, 352)
        Panel_Warengruppen.TabIndex = 81
        Panel_Warengruppen.Visible = False
        '
        'btn_Sendungsverfolgung
        '
        btn_Sendungsverfolgung.BackColor = Color.White
        btn_Sendungsverfolgung.FlatAppearance.BorderColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btn_Sendungsverfolgung.FlatStyle = FlatStyle.Flat
        btn_Sendungsverfolgung.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btn_Sendungsverfolgung.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btn_Sendungsverfolgung.Image = My.Resources.Resources.lupe
        btn_Sendungsverfolgung.Location = New Point(900, 373)
        btn_Sendungsverfolgung.Name = "btn_Sendungsverfolgung"
        btn_Sendungsverfolgung.Size = New Size(104, 22)
        btn_Sendungsverfolgung.TabIndex = 376
        btn_Sendungsverfolgung.Text = "Test"
        btn_Sendungsverfolgung.TextAlign = ContentAlignment.MiddleRight
        btn_Sendungsverfolgung.TextImageRelation = TextImageRelation.ImageBeforeText
        btn_Sendungsverfolgung.UseVisualStyleBackColor = False
        '
        'TextBox_Trackinglink
        '
        TextBox_Trackinglink.Location = New Point(525, 375)
        TextBox_Trackinglink.MaxLength = 255
        TextBox_Trackinglink.Name = "TextBox_Trackinglink"
        TextBox_Trackinglink.Size = New Size(369, 20)
        TextBox_Trackinglink.TabIndex = 375
        '
        'Label198
        '
        Label198.AutoSize = True
        Label198.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label198.ForeColor = Color.Gray
        Label198.Location = New Point(526, 356)
        Label198.Name = "Label198"
        Label198.Size = New Size(355, 13)
        Label198.TabIndex = 374
        Label198.Text = "Trackinglink / Sendungsverfolgung für Email-Platzhalter <[TrackingLink]>:"
        '
        'Panel_Preiserhoehung
        '
        Panel_Preiserhoehung.Controls.Add(CheckBox_PreisanpassungRunden)
        Panel_Preiserhoehung.Controls.Add(btn_Preisanpassen)
        Panel_Preiserhoehung.Controls.Add(Label197)
        Panel_Preiserhoehung.Controls.Add(Label196)
        Panel_Preiserhoehung.Controls.Add(TextBox_PreisanpassungProzent)
        Panel_Preiserhoehung.Controls.Add(TextBox_PreisanpassungEuro)
        Panel_Preiserhoehung.Controls.Add(Label_PatchPreisaenderung)
        Panel_Preiserhoehung.Location = New Point(656, 228)
        Panel_Preiserhoehung.Name = "Panel_Preiserhoehung"
        Panel_Preiserhoehung.Size = New Size(348, 83)
        Panel_Preiserhoehung.TabIndex = 373
        Panel_Preiserhoehung.Visible = False
        '
        'CheckBox_PreisanpassungRunden
        '
        CheckBox_PreisanpassungRunden.AutoSize = True
        CheckBox_PreisanpassungRunden.FlatStyle = FlatStyle.Flat
        CheckBox_PreisanpassungRunden.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        CheckBox_PreisanpassungRunden.Location = New Point(182, 55)
        CheckBox_PreisanpassungRunden.Name = "CheckBox_PreisanpassungRunden"
        CheckBox_PreisanpassungRunden.Size = New Size(56, 17)
        CheckBox_PreisanpassungRunden.TabIndex = 378
        CheckBox_PreisanpassungRunden.Text = "runden"
        CheckBox_PreisanpassungRunden.UseVisualStyleBackColor = True
        '
        'btn_Preisanpassen
        '
        btn_Preisanpassen.BackColor = Color.White
        btn_Preisanpassen.FlatAppearance.BorderColor = Color.OrangeRed
        btn_Preisanpassen.FlatStyle = FlatStyle.Flat
        btn_Preisanpassen.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btn_Preisanpassen.ForeColor = Color.OrangeRed
        btn_Preisanpassen.ImageAlign = ContentAlignment.MiddleRight
        btn_Preisanpassen.Location = New Point(248, 27)
        btn_Preisanpassen.Name = "btn_Preisanpassen"
        btn_Preisanpassen.Size = New Size(89, 46)
        btn_Preisanpassen.TabIndex = 377
        btn_Preisanpassen.Text = "anpassen"
        btn_Preisanpassen.TextImageRelation = TextImageRelation.ImageBeforeText
        btn_Preisanpassen.UseVisualStyleBackColor = False
        '
        'Label197
        '
        Label197.AutoSize = True
        Label197.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label197.ForeColor = Color.Gray
        Label197.Location = New Point(9, 55)
        Label197.Name = "Label197"
        Label197.Size = New Size(90, 13)
        Label197.TabIndex = 376
        Label197.Text = "Prozentuell um %:"
        '
        'Label196
        '
        Label196.AutoSize = True
        Label196.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label196.ForeColor = Color.Gray
        Label196.Location = New Point(8, 30)
        Label196.Name = "Label196"
        Label196.Size = New Size(65, 13)
        Label196.TabIndex = 375
        Label196.Text = "Fix um Euro:"
        '
        'TextBox_PreisanpassungProzent
        '
        TextBox_PreisanpassungProzent.Location = New Point(110, 52)
        TextBox_PreisanpassungProzent.MaxLength = 5
        TextBox_PreisanpassungProzent.Name = "TextBox_PreisanpassungProzent"
        TextBox_PreisanpassungProzent.Size = New Size(63, 20)
        TextBox_PreisanpassungProzent.TabIndex = 373
        TextBox_PreisanpassungProzent.TextAlign = HorizontalAlignment.Center
        '
        'TextBox_PreisanpassungEuro
        '
        TextBox_PreisanpassungEuro.Location = New Point(110, 27)
        TextBox_PreisanpassungEuro.MaxLength = 5
        TextBox_PreisanpassungEuro.Name = "TextBox_PreisanpassungEuro"
        TextBox_PreisanpassungEuro.Size = New Size(63, 20)
        TextBox_PreisanpassungEuro.TabIndex = 371
        TextBox_PreisanpassungEuro.TextAlign = HorizontalAlignment.Center
        '
        'Label_PatchPreisaenderung
        '
        Label_PatchPreisaenderung.AutoSize = True
        Label_PatchPreisaenderung.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label_PatchPreisaenderung.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Label_PatchPreisaenderung.Location = New Point(7, 7)
        Label_PatchPreisaenderung.Name = "Label_PatchPreisaenderung"
        Label_PatchPreisaenderung.Size = New Size(256, 13)
        Label_PatchPreisaenderung.TabIndex = 340
        Label_PatchPreisaenderung.Text = "Patch-Preisänderung aller Artikel dieser Artikelgruppe"
        '
        'TextBox_WGSteuersatz
        '
        TextBox_WGSteuersatz.Location = New Point(745, 133)
        TextBox_WGSteuersatz.MaxLength = 5
        TextBox_WGSteuersatz.Name = "TextBox_WGSteuersatz"
        TextBox_WGSteuersatz.Size = New Size(63, 20)
        TextBox_WGSteuersatz.TabIndex = 372
        '
        'Label120
        '
        Label120.AutoSize = True
        Label120.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label120.ForeColor = Color.Gray
        Label120.Location = New Point(654, 135)
        Label120.Name = "Label120"
        Label120.Size = New Size(60, 13)
        Label120.TabIndex = 371
        Label120.Text = "Steuersatz:"
        '
        'Label119
        '
        Label119.AutoSize = True
        Label119.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label119.ForeColor = Color.Gray
        Label119.Location = New Point(825, 110)
        Label119.Name = "Label119"
        Label119.Size = New Size(151, 13)
        Label119.TabIndex = 370
        Label119.Text = "(3-5 Zeichen. z.B.: ""ARTWO"")"
        '
        'CheckBox_WGNichtImShop
        '
        CheckBox_WGNichtImShop.AutoSize = True
        CheckBox_WGNichtImShop.FlatStyle = FlatStyle.Flat
        CheckBox_WGNichtImShop.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        CheckBox_WGNichtImShop.Location = New Point(745, 164)
        CheckBox_WGNichtImShop.Name = "CheckBox_WGNichtImShop"
        CheckBox_WGNichtImShop.Size = New Size(147, 17)
        CheckBox_WGNichtImShop.TabIndex = 369
        CheckBox_WGNichtImShop.Text = "im Onlineshop ausblenden"
        CheckBox_WGNichtImShop.UseVisualStyleBackColor = True
        '
        'CheckBox_NLNichtImShop
        '
        CheckBox_NLNichtImShop.AutoSize = True
        CheckBox_NLNichtImShop.FlatStyle = FlatStyle.Flat
        CheckBox_NLNichtImShop.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        CheckBox_NLNichtImShop.Location = New Point(583, 611)
        CheckBox_NLNichtImShop.Name = "CheckBox_NLNichtImShop"
        CheckBox_NLNichtImShop.Size = New Size(147, 17)
        CheckBox_NLNichtImShop.TabIndex = 368
        CheckBox_NLNichtImShop.Text = "im Onlineshop ausblenden"
        CheckBox_NLNichtImShop.UseVisualStyleBackColor = True
        '
        'TextBox_NLSteuer
        '
        TextBox_NLSteuer.Location = New Point(720, 584)
        TextBox_NLSteuer.Name = "TextBox_NLSteuer"
        TextBox_NLSteuer.Size = New Size(75, 20)
        TextBox_NLSteuer.TabIndex = 366
        TextBox_NLSteuer.TextAlign = HorizontalAlignment.Center
        '
        'Label118
        '
        Label118.AutoSize = True
        Label118.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label118.ForeColor = Color.Gray
        Label118.Location = New Point(675, 586)
        Label118.Name = "Label118"
        Label118.Size = New Size(41, 13)
        Label118.TabIndex = 365
        Label118.Text = "Steuer:"
        '
        'TextBox_NLKuerzel
        '
        TextBox_NLKuerzel.Location = New Point(378, 584)
        TextBox_NLKuerzel.Name = "TextBox_NLKuerzel"
        TextBox_NLKuerzel.Size = New Size(147, 20)
        TextBox_NLKuerzel.TabIndex = 364
        '
        'Label117
        '
        Label117.AutoSize = True
        Label117.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label117.ForeColor = Color.Gray
        Label117.Location = New Point(333, 586)
        Label117.Name = "Label117"
        Label117.Size = New Size(39, 13)
        Label117.TabIndex = 363
        Label117.Text = "Kürzel:"
        '
        'TextBox_NLPreis
        '
        TextBox_NLPreis.Location = New Point(583, 583)
        TextBox_NLPreis.Name = "TextBox_NLPreis"
        TextBox_NLPreis.Size = New Size(75, 20)
        TextBox_NLPreis.TabIndex = 362
        TextBox_NLPreis.TextAlign = HorizontalAlignment.Center
        '
        'Label116
        '
        Label116.AutoSize = True
        Label116.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label116.ForeColor = Color.Gray
        Label116.Location = New Point(544, 587)
        Label116.Name = "Label116"
        Label116.Size = New Size(33, 13)
        Label116.TabIndex = 361
        Label116.Text = "Preis:"
        '
        'TextBox_NLKG
        '
        TextBox_NLKG.Location = New Point(378, 610)
        TextBox_NLKG.Name = "TextBox_NLKG"
        TextBox_NLKG.Size = New Size(75, 20)
        TextBox_NLKG.TabIndex = 360
        '
        'Label115
        '
        Label115.AutoSize = True
        Label115.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label115.ForeColor = Color.Gray
        Label115.Location = New Point(333, 612)
        Label115.Name = "Label115"
        Label115.Size = New Size(41, 13)
        Label115.TabIndex = 359
        Label115.Text = "bis KG:"
        '
        'TextBox_NLLand
        '
        TextBox_NLLand.Location = New Point(97, 610)
        TextBox_NLLand.Name = "TextBox_NLLand"
        TextBox_NLLand.Size = New Size(221, 20)
        TextBox_NLLand.TabIndex = 358
        '
        'Label113
        '
        Label113.AutoSize = True
        Label113.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label113.ForeColor = Color.Gray
        Label113.Location = New Point(19, 612)
        Label113.Name = "Label113"
        Label113.Size = New Size(34, 13)
        Label113.TabIndex = 357
        Label113.Text = "Land:"
        '
        'btn_NLNeu
        '
        btn_NLNeu.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btn_NLNeu.FlatAppearance.BorderColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btn_NLNeu.FlatAppearance.MouseOverBackColor = Color.WhiteSmoke
        btn_NLNeu.FlatStyle = FlatStyle.Popup
        btn_NLNeu.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btn_NLNeu.ForeColor = Color.White
        btn_NLNeu.Location = New Point(804, 541)
        btn_NLNeu.Name = "btn_NLNeu"
        btn_NLNeu.Size = New Size(200, 25)
        btn_NLNeu.TabIndex = 356
        btn_NLNeu.Text = "neue Nebenleistung"
        btn_NLNeu.UseVisualStyleBackColor = False
        '
        'btn_NLSpeichern
        '
        btn_NLSpeichern.AllowDrop = True
        btn_NLSpeichern.BackColor = Color.LimeGreen
        btn_NLSpeichern.FlatAppearance.BorderColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btn_NLSpeichern.FlatAppearance.MouseOverBackColor = Color.WhiteSmoke
        btn_NLSpeichern.FlatStyle = FlatStyle.Popup
        btn_NLSpeichern.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        btn_NLSpeichern.ForeColor = Color.White
        btn_NLSpeichern.Location = New Point(804, 584)
        btn_NLSpeichern.Name = "btn_NLSpeichern"
        btn_NLSpeichern.Size = New Size(200, 25)
        btn_NLSpeichern.TabIndex = 355
        btn_NLSpeichern.Text = "Nebenleistung speichern"
        btn_NLSpeichern.UseVisualStyleBackColor = False
        '
        'btn_NLLoeschen
        '
        btn_NLLoeschen.BackColor = Color.White
        btn_NLLoeschen.FlatAppearance.BorderColor = Color.OrangeRed
        btn_NLLoeschen.FlatStyle = FlatStyle.Flat
        btn_NLLoeschen.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        btn_NLLoeschen.ForeColor = Color.OrangeRed
        btn_NLLoeschen.ImageAlign = ContentAlignment.MiddleRight
        btn_NLLoeschen.Location = New Point(680, 541)
        btn_NLLoeschen.Name = "btn_NLLoeschen"
        btn_NLLoeschen.Size = New Size(118, 25)
        btn_NLLoeschen.TabIndex = 354
        btn_NLLoeschen.Text = "löschen"
        btn_NLLoeschen.TextImageRelation = TextImageRelation.ImageBeforeText
        btn_NLLoeschen.UseVisualStyleBackColor = False
        '
        'TextBox_NLBezeichnung
        '
        TextBox_NLBezeichnung.Location = New Point(97, 584)
        TextBox_NLBezeichnung.Name = "TextBox_NLBezeichnung"
        TextBox_NLBezeichnung.Size = New Size(221, 20)
        TextBox_NLBezeichnung.TabIndex = 350
        '
        'Label114
        '
        Label114.AutoSize = True
        Label114.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label114.ForeColor = Color.Gray
        Label114.Location = New Point(19, 587)
        Label114.Name = "Label114"
        Label114.Size = New Size(72, 13)
        Label114.TabIndex = 349
        Label114.Text = "Bezeichnung:"
        '
        'TextBox_WGKuerzel
        '
        TextBox_WGKuerzel.Location = New Point(745, 106)
        TextBox_WGKuerzel.MaxLength = 5
        TextBox_WGKuerzel.Name = "TextBox_WGKuerzel"
        TextBox_WGKuerzel.Size = New Size(63, 20)
        TextBox_WGKuerzel.TabIndex = 348
        '
        'Label112
        '
        Label112.AutoSize = True
        Label112.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label112.ForeColor = Color.Gray
        Label112.Location = New Point(654, 108)
        Label112.Name = "Label112"
        Label112.Size = New Size(39, 13)
        Label112.TabIndex = 347
        Label112.Text = "Kürzel:"
        '
        'btn_WGNeu
        '
        btn_WGNeu.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btn_WGNeu.FlatAppearance.BorderColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btn_WGNeu.FlatAppearance.MouseOverBackColor = Color.WhiteSmoke
        btn_WGNeu.FlatStyle = FlatStyle.Popup
        btn_WGNeu.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btn_WGNeu.ForeColor = Color.White
        btn_WGNeu.Location = New Point(488, 286)
        btn_WGNeu.Name = "btn_WGNeu"
        btn_WGNeu.Size = New Size(154, 25)
        btn_WGNeu.TabIndex = 346
        btn_WGNeu.Text = "neue Warengruppe"
        btn_WGNeu.UseVisualStyleBackColor = False
        '
        'btn_WGSpeichern
        '
        btn_WGSpeichern.AllowDrop = True
        btn_WGSpeichern.BackColor = Color.LimeGreen
        btn_WGSpeichern.FlatAppearance.BorderColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btn_WGSpeichern.FlatAppearance.MouseOverBackColor = Color.WhiteSmoke
        btn_WGSpeichern.FlatStyle = FlatStyle.Popup
        btn_WGSpeichern.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        btn_WGSpeichern.ForeColor = Color.White
        btn_WGSpeichern.Location = New Point(745, 190)
        btn_WGSpeichern.Name = "btn_WGSpeichern"
        btn_WGSpeichern.Size = New Size(259, 25)
        btn_WGSpeichern.TabIndex = 345
        btn_WGSpeichern.Text = "Warengruppe speichern"
        btn_WGSpeichern.UseVisualStyleBackColor = False
        '
        'btn_WGPosDown
        '
        btn_WGPosDown.BackColor = Color.White
        btn_WGPosDown.FlatAppearance.BorderColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btn_WGPosDown.FlatStyle = FlatStyle.Flat
        btn_WGPosDown.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btn_WGPosDown.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btn_WGPosDown.Location = New Point(79, 286)
        btn_WGPosDown.Name = "btn_WGPosDown"
        btn_WGPosDown.Size = New Size(51, 25)
        btn_WGPosDown.TabIndex = 342
        btn_WGPosDown.Text = "Pos ▼"
        btn_WGPosDown.TextImageRelation = TextImageRelation.ImageBeforeText
        btn_WGPosDown.UseVisualStyleBackColor = False
        '
        'btn_WGPosup
        '
        btn_WGPosup.BackColor = Color.White
        btn_WGPosup.FlatAppearance.BorderColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btn_WGPosup.FlatStyle = FlatStyle.Flat
        btn_WGPosup.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btn_WGPosup.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btn_WGPosup.Location = New Point(22, 286)
        btn_WGPosup.Name = "btn_WGPosup"
        btn_WGPosup.Size = New Size(51, 25)
        btn_WGPosup.TabIndex = 341
        btn_WGPosup.Text = "Pos ▲"
        btn_WGPosup.TextImageRelation = TextImageRelation.ImageBeforeText
        btn_WGPosup.UseVisualStyleBackColor = False
        '
        'btn_WGloeschen
        '
        btn_WGloeschen.BackColor = Color.White
        btn_WGloeschen.FlatAppearance.BorderColor = Color.OrangeRed
        btn_WGloeschen.FlatStyle = FlatStyle.Flat
        btn_WGloeschen.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        btn_WGloeschen.ForeColor = Color.OrangeRed
        btn_WGloeschen.ImageAlign = ContentAlignment.MiddleRight
        btn_WGloeschen.Location = New Point(364, 286)
        btn_WGloeschen.Name = "btn_WGloeschen"
        btn_WGloeschen.Size = New Size(118, 25)
        btn_WGloeschen.TabIndex = 344
        btn_WGloeschen.Text = "löschen"
        btn_WGloeschen.TextImageRelation = TextImageRelation.ImageBeforeText
        btn_WGloeschen.UseVisualStyleBackColor = False
        '
        'TextBox_WGBezeichnung
        '
        TextBox_WGBezeichnung.Location = New Point(745, 80)
        TextBox_WGBezeichnung.MaxLength = 50
        TextBox_WGBezeichnung.Name = "TextBox_WGBezeichnung"
        TextBox_WGBezeichnung.Size = New Size(259, 20)
        TextBox_WGBezeichnung.TabIndex = 340
        '
        'Label111
        '
        Label111.AutoSize = True
        Label111.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label111.ForeColor = Color.Gray
        Label111.Location = New Point(654, 83)
        Label111.Name = "Label111"
        Label111.Size = New Size(72, 13)
        Label111.TabIndex = 339
        Label111.Text = "Bezeichnung:"
        '
        'Panel_RundUmNebenleistungenListview
        '
        Panel_RundUmNebenleistungenListview.BackColor = Color.White
        Panel_RundUmNebenleistungenListview.Controls.Add(ListView_Nebenleistungen)
        Panel_RundUmNebenleistungenListview.Location = New Point(22, 413)
        Panel_RundUmNebenleistungenListview.Name = "Panel_RundUmNebenleistungenListview"
        Panel_RundUmNebenleistungenListview.Size = New Size(982, 124)
        Panel_RundUmNebenleistungenListview.TabIndex = 318
        '
        'ListView_Nebenleistungen
        '
        ListView_Nebenleistungen.BackColor = Color.White
        ListView_Nebenleistungen.BorderStyle = BorderStyle.None
        ListView_Nebenleistungen.FullRowSelect = True
        ListView_Nebenleistungen.GridLines = True
        ListView_Nebenleistungen.HideSelection = False
        ListView_Nebenleistungen.Location = New Point(3, 3)
        ListView_Nebenleistungen.Name = "ListView_Nebenleistungen"
        ListView_Nebenleistungen.ShowItemToolTips = True
        ListView_Nebenleistungen.Size = New Size(359, 65)
        ListView_Nebenleistungen.TabIndex = 35
        ListView_Nebenleistungen.TabStop = False
        ListView_Nebenleistungen.UseCompatibleStateImageBehavior = False
        ListView_Nebenleistungen.View = View.Details
        '
        'Panel_RundUmWarengruppenListview
        '
        Panel_RundUmWarengruppenListview.BackColor = Color.White
        Panel_RundUmWarengruppenListview.Controls.Add(ListView_Warengruppen)
        Panel_RundUmWarengruppenListview.Location = New Point(22, 78)
        Panel_RundUmWarengruppenListview.Name = "Panel_RundUmWarengruppenListview"
        Panel_RundUmWarengruppenListview.Size = New Size(620, 202)
        Panel_RundUmWarengruppenListview.TabIndex = 317
        '
        'ListView_Warengruppen
        '
        ListView_Warengruppen.BackColor = Color.White
        ListView_Warengruppen.BorderStyle = BorderStyle.None
        ListView_Warengruppen.FullRowSelect = True
        ListView_Warengruppen.GridLines = True
        ListView_Warengruppen.HideSelection = False
        ListView_Warengruppen.Location = New Point(3, 3)
        ListView_Warengruppen.Name = "ListView_Warengruppen"
        ListView_Warengruppen.ShowItemToolTips = True
        ListView_Warengruppen.Size = New Size(497, 101)
        ListView_Warengruppen.TabIndex = 35
        ListView_Warengruppen.TabStop = False
        ListView_Warengruppen.UseCompatibleStateImageBehavior = False
        ListView_Warengruppen.View = View.Details
        '
        'Label109
        '
        Label109.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label109.ForeColor = Color.Gray
        Label109.Location = New Point(19, 378)
        Label109.Name = "Label109"
        Label109.Size = New Size(529, 18)
        Label109.TabIndex = 316
        Label109.Text = "Definieren Sie hier Ihre Versandkosten bzw. Nebenleistungen für ERP und OnlineSho" &
    "p"
        '
        'Label110
        '
        Label110.AutoSize = True
        Label110.Font = New Font("Microsoft Sans Serif", 20.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label110.ForeColor = Color.Gray
        Label110.Location = New Point(16, 344)
        Label110.Name = "Label110"
        Label110.Size = New Size(422, 31)
        Label110.TabIndex = 315
        Label110.Text = "Nebenleistungen / Versandkosten"
        '
        'Panel12
        '
        Panel12.BackColor = Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Panel12.Location = New Point(0, 325)
        Panel12.Name = "Panel12"
        Panel12.Size = New Size(1034, 6)
        Panel12.TabIndex = 314
        '
        'Label35
        '
        Label35.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label35.ForeColor = Color.Gray
        Label35.Location = New Point(19, 48)
        Label35.Name = "Label35"
        Label35.Size = New Size(384, 18)
        Label35.TabIndex = 17
        Label35.Text = "Definieren Sie hier die Warengruppen"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Font = New Font("Microsoft Sans Serif", 20.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = Color.Gray
        Label1.Location = New Point(16, 14)
        Label1.Name = "Label1"
        Label1.Size = New Size(192, 31)
        Label1.TabIndex = 0
        Label1.Text = "Warengruppen"
        '
        'Panel_Zahlarten
        '
        Panel_Zahlarten.AutoScroll = True
        Panel_Zahlarten.BackColor = Color.White
        Panel_Zahlarten.Controls.Add(CheckBox_ProformaRechnung)
        Panel_Zahlarten.Controls.Add(CheckBox_EigeneKundennummer)
        Panel_Zahlarten.Controls.Add(TextBox_Kundennummer)
        Panel_Zahlarten.Controls.Add(lbl_Kundennummer)
        Panel_Zahlarten.Controls.Add(ComboBox_ZAKopien)
        Panel_Zahlarten.Controls.Add(Label178)
        Panel_Zahlarten.Controls.Add(ComboBox_ZADrucker)
        Panel_Zahlarten.Controls.Add(Label152)
        Panel_Zahlarten.Controls.Add(lbl_NummernkreisVorschau)
        Panel_Zahlarten.Controls.Add(txt_NMKSuffix)
        Panel_Zahlarten.Controls.Add(Label129)
        Panel_Zahlarten.Controls.Add(txt_NMKFusstext)
        Panel_Zahlarten.Controls.Add(Label128)
        Panel_Zahlarten.Controls.Add(txt_NMKKopftext)
        Panel_Zahlarten.Controls.Add(Label127)
        Panel_Zahlarten.Controls.Add(txt_NMKNummer)
        Panel_Zahlarten.Controls.Add(Label126)
        Panel_Zahlarten.Controls.Add(Panel_RundumNummernkreise)
        Panel_Zahlarten.Controls.Add(Label2)
        Panel_Zahlarten.Controls.Add(Label47)
        Panel_Zahlarten.Controls.Add(txt_NMKPrefix)
        Panel_Zahlarten.Controls.Add(btn_NMKSpeichern)
        Panel_Zahlarten.Controls.Add(Label67)
        Panel_Zahlarten.Controls.Add(Panel13)
        Panel_Zahlarten.Controls.Add(CheckBox_ZASchnellverkauf)
        Panel_Zahlarten.Controls.Add(CheckBox_ZAKassenbuch)
        Panel_Zahlarten.Controls.Add(CheckBox_ZAEfsta)
        Panel_Zahlarten.Controls.Add(CheckBox_ZAAktiv)
        Panel_Zahlarten.Controls.Add(Button_ZANeu)
        Panel_Zahlarten.Controls.Add(Button_ZA_Loeschen)
        Panel_Zahlarten.Controls.Add(TextBox_ZABezeichnung)
        Panel_Zahlarten.Controls.Add(Button_ZASpeichern)
        Panel_Zahlarten.Controls.Add(Label63)
        Panel_Zahlarten.Controls.Add(Panel_RundUmZahlartKonfig)
        Panel_Zahlarten.Controls.Add(Label32)
        Panel_Zahlarten.Controls.Add(Label33)
        Panel_Zahlarten.Location = New Point(1549, 31)
        Panel_Zahlarten.Name = "Panel_Zahlarten"
        Panel_Zahlarten.Size = New Size(216, 740)
        Panel_Zahlarten.TabIndex = 82
        Panel_Zahlarten.Visible = False
        '
        'CheckBox_ProformaRechnung
        '
        CheckBox_ProformaRechnung.AutoSize = True
        CheckBox_ProformaRechnung.FlatStyle = FlatStyle.Flat
        CheckBox_ProformaRechnung.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        CheckBox_ProformaRechnung.Location = New Point(378, 600)
        CheckBox_ProformaRechnung.Name = "CheckBox_ProformaRechnung"
        CheckBox_ProformaRechnung.Size = New Size(381, 17)
        CheckBox_ProformaRechnung.TabIndex = 346
        CheckBox_ProformaRechnung.Text = "'Proforma-Rechnung' statt 'Auftragsbestätigung' auf den Belegen andrucken"
        CheckBox_ProformaRechnung.UseVisualStyleBackColor = True
        '
        'CheckBox_EigeneKundennummer
        '
        CheckBox_EigeneKundennummer.AutoSize = True
        CheckBox_EigeneKundennummer.FlatStyle = FlatStyle.Flat
        CheckBox_EigeneKundennummer.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        CheckBox_EigeneKundennummer.Location = New Point(774, 319)
        CheckBox_EigeneKundennummer.Name = "CheckBox_EigeneKundennummer"
        CheckBox_EigeneKundennummer.Size = New Size(229, 17)
        CheckBox_EigeneKundennummer.TabIndex = 345
        CheckBox_EigeneKundennummer.Text = "Eigenen Kundennummernkreise verwenden"
        CheckBox_EigeneKundennummer.UseVisualStyleBackColor = True
        '
        'TextBox_Kundennummer
        '
        TextBox_Kundennummer.Enabled = False
        TextBox_Kundennummer.Location = New Point(893, 338)
        TextBox_Kundennummer.MaxLength = 7
        TextBox_Kundennummer.Name = "TextBox_Kundennummer"
        TextBox_Kundennummer.Size = New Size(112, 20)
        TextBox_Kundennummer.TabIndex = 344
        TextBox_Kundennummer.Text = "1"
        TextBox_Kundennummer.TextAlign = HorizontalAlignment.Center
        '
        'lbl_Kundennummer
        '
        lbl_Kundennummer.AutoSize = True
        lbl_Kundennummer.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lbl_Kundennummer.ForeColor = Color.Gray
        lbl_Kundennummer.Location = New Point(773, 341)
        lbl_Kundennummer.Name = "lbl_Kundennummer"
        lbl_Kundennummer.Size = New Size(116, 13)
        lbl_Kundennummer.TabIndex = 343
        lbl_Kundennummer.Text = "Eigener Nummernkreis:"
        '
        'ComboBox_ZAKopien
        '
        ComboBox_ZAKopien.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ComboBox_ZAKopien.FormattingEnabled = True
        ComboBox_ZAKopien.Items.AddRange(New Object() {"1", "2", "3", "4"})
        ComboBox_ZAKopien.Location = New Point(787, 183)
        ComboBox_ZAKopien.MaxLength = 255
        ComboBox_ZAKopien.Name = "ComboBox_ZAKopien"
        ComboBox_ZAKopien.Size = New Size(46, 21)
        ComboBox_ZAKopien.TabIndex = 342
        '
        'Label178
        '
        Label178.AutoSize = True
        Label178.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label178.ForeColor = Color.Gray
        Label178.Location = New Point(712, 186)
        Label178.Name = "Label178"
        Label178.Size = New Size(43, 13)
        Label178.TabIndex = 341
        Label178.Text = "Kopien:"
        '
        'ComboBox_ZADrucker
        '
        ComboBox_ZADrucker.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ComboBox_ZADrucker.FormattingEnabled = True
        ComboBox_ZADrucker.Items.AddRange(New Object() {"Herr", "Frau", "Firma"})
        ComboBox_ZADrucker.Location = New Point(787, 157)
        ComboBox_ZADrucker.MaxLength = 255
        ComboBox_ZADrucker.Name = "ComboBox_ZADrucker"
        ComboBox_ZADrucker.Size = New Size(193, 21)
        ComboBox_ZADrucker.TabIndex = 340
        '
        'Label152
        '
        Label152.AutoSize = True
        Label152.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label152.ForeColor = Color.Gray
        Label152.Location = New Point(711, 160)
        Label152.Name = "Label152"
        Label152.Size = New Size(48, 13)
        Label152.TabIndex = 337
        Label152.Text = "Drucker:"
        '
        'lbl_NummernkreisVorschau
        '
        lbl_NummernkreisVorschau.AutoSize = True
        lbl_NummernkreisVorschau.Font = New Font("Microsoft Sans Serif", 15.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lbl_NummernkreisVorschau.ForeColor = Color.LimeGreen
        lbl_NummernkreisVorschau.Location = New Point(22, 606)
        lbl_NummernkreisVorschau.Name = "lbl_NummernkreisVorschau"
        lbl_NummernkreisVorschau.Size = New Size(30, 25)
        lbl_NummernkreisVorschau.TabIndex = 336
        lbl_NummernkreisVorschau.Text = "..."
        '
        'txt_NMKSuffix
        '
        txt_NMKSuffix.Location = New Point(184, 564)
        txt_NMKSuffix.MaxLength = 20
        txt_NMKSuffix.Name = "txt_NMKSuffix"
        txt_NMKSuffix.Size = New Size(72, 20)
        txt_NMKSuffix.TabIndex = 335
        txt_NMKSuffix.TextAlign = HorizontalAlignment.Center
        '
        'Label129
        '
        Label129.AutoSize = True
        Label129.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label129.ForeColor = Color.Gray
        Label129.Location = New Point(186, 546)
        Label129.Name = "Label129"
        Label129.Size = New Size(36, 13)
        Label129.TabIndex = 334
        Label129.Text = "Suffix:"
        '
        'txt_NMKFusstext
        '
        txt_NMKFusstext.Location = New Point(377, 569)
        txt_NMKFusstext.Name = "txt_NMKFusstext"
        txt_NMKFusstext.Size = New Size(628, 20)
        txt_NMKFusstext.TabIndex = 333
        '
        'Label128
        '
        Label128.AutoSize = True
        Label128.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label128.ForeColor = Color.Gray
        Label128.Location = New Point(275, 569)
        Label128.Name = "Label128"
        Label128.Size = New Size(82, 13)
        Label128.TabIndex = 332
        Label128.Text = "Auftrag Fußtext:"
        '
        'txt_NMKKopftext
        '
        txt_NMKKopftext.Location = New Point(377, 544)
        txt_NMKKopftext.Name = "txt_NMKKopftext"
        txt_NMKKopftext.Size = New Size(628, 20)
        txt_NMKKopftext.TabIndex = 331
        '
        'Label127
        '
        Label127.AutoSize = True
        Label127.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label127.ForeColor = Color.Gray
        Label127.Location = New Point(275, 546)
        Label127.Name = "Label127"
        Label127.Size = New Size(86, 13)
        Label127.TabIndex = 330
        Label127.Text = "Auftrag Kopftext:"
        '
        'txt_NMKNummer
        '
        txt_NMKNummer.Location = New Point(102, 564)
        txt_NMKNummer.MaxLength = 20
        txt_NMKNummer.Name = "txt_NMKNummer"
        txt_NMKNummer.Size = New Size(72, 20)
        txt_NMKNummer.TabIndex = 329
        txt_NMKNummer.TextAlign = HorizontalAlignment.Center
        '
        'Label126
        '
        Label126.AutoSize = True
        Label126.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label126.ForeColor = Color.Gray
        Label126.Location = New Point(100, 546)
        Label126.Name = "Label126"
        Label126.Size = New Size(69, 13)
        Label126.TabIndex = 328
        Label126.Text = "Startnummer:"
        '
        'Panel_RundumNummernkreise
        '
        Panel_RundumNummernkreise.BackColor = Color.White
        Panel_RundumNummernkreise.Controls.Add(ListView_Nummernkreise)
        Panel_RundumNummernkreise.Location = New Point(22, 381)
        Panel_RundumNummernkreise.Name = "Panel_RundumNummernkreise"
        Panel_RundumNummernkreise.Size = New Size(983, 152)
        Panel_RundumNummernkreise.TabIndex = 324
        '
        'ListView_Nummernkreise
        '
        ListView_Nummernkreise.BackColor = Color.White
        ListView_Nummernkreise.BorderStyle = BorderStyle.None
        ListView_Nummernkreise.FullRowSelect = True
        ListView_Nummernkreise.GridLines = True
        ListView_Nummernkreise.HideSelection = False
        ListView_Nummernkreise.Location = New Point(3, 4)
        ListView_Nummernkreise.Name = "ListView_Nummernkreise"
        ListView_Nummernkreise.ShowItemToolTips = True
        ListView_Nummernkreise.Size = New Size(977, 144)
        ListView_Nummernkreise.TabIndex = 35
        ListView_Nummernkreise.TabStop = False
        ListView_Nummernkreise.UseCompatibleStateImageBehavior = False
        ListView_Nummernkreise.View = View.Details
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Font = New Font("Microsoft Sans Serif", 20.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = Color.Gray
        Label2.Location = New Point(16, 312)
        Label2.Name = "Label2"
        Label2.Size = New Size(369, 31)
        Label2.TabIndex = 322
        Label2.Text = "Nummernkreise konfigurieren"
        '
        'Label47
        '
        Label47.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label47.ForeColor = Color.Gray
        Label47.Location = New Point(19, 349)
        Label47.Name = "Label47"
        Label47.Size = New Size(607, 20)
        Label47.TabIndex = 323
        Label47.Text = "Nummernkreise festlegen"
        '
        'txt_NMKPrefix
        '
        txt_NMKPrefix.Location = New Point(22, 564)
        txt_NMKPrefix.MaxLength = 20
        txt_NMKPrefix.Name = "txt_NMKPrefix"
        txt_NMKPrefix.Size = New Size(72, 20)
        txt_NMKPrefix.TabIndex = 327
        txt_NMKPrefix.TextAlign = HorizontalAlignment.Center
        '
        'btn_NMKSpeichern
        '
        btn_NMKSpeichern.BackColor = Color.White
        btn_NMKSpeichern.FlatAppearance.BorderColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btn_NMKSpeichern.FlatStyle = FlatStyle.Popup
        btn_NMKSpeichern.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        btn_NMKSpeichern.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btn_NMKSpeichern.Location = New Point(926, 600)
        btn_NMKSpeichern.Name = "btn_NMKSpeichern"
        btn_NMKSpeichern.Size = New Size(79, 26)
        btn_NMKSpeichern.TabIndex = 326
        btn_NMKSpeichern.Text = "speichern"
        btn_NMKSpeichern.UseVisualStyleBackColor = False
        '
        'Label67
        '
        Label67.AutoSize = True
        Label67.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label67.ForeColor = Color.Gray
        Label67.Location = New Point(21, 546)
        Label67.Name = "Label67"
        Label67.Size = New Size(36, 13)
        Label67.TabIndex = 325
        Label67.Text = "Prefix:"
        '
        'Panel13
        '
        Panel13.BackColor = Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Panel13.Location = New Point(0, 290)
        Panel13.Name = "Panel13"
        Panel13.Size = New Size(1034, 6)
        Panel13.TabIndex = 321
        '
        'CheckBox_ZASchnellverkauf
        '
        CheckBox_ZASchnellverkauf.AutoSize = True
        CheckBox_ZASchnellverkauf.FlatStyle = FlatStyle.Flat
        CheckBox_ZASchnellverkauf.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        CheckBox_ZASchnellverkauf.Location = New Point(787, 133)
        CheckBox_ZASchnellverkauf.Name = "CheckBox_ZASchnellverkauf"
        CheckBox_ZASchnellverkauf.Size = New Size(94, 17)
        CheckBox_ZASchnellverkauf.TabIndex = 320
        CheckBox_ZASchnellverkauf.Text = "Schnellverkauf"
        CheckBox_ZASchnellverkauf.UseVisualStyleBackColor = True
        '
        'CheckBox_ZAKassenbuch
        '
        CheckBox_ZAKassenbuch.AutoSize = True
        CheckBox_ZAKassenbuch.FlatStyle = FlatStyle.Flat
        CheckBox_ZAKassenbuch.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        CheckBox_ZAKassenbuch.Location = New Point(897, 112)
        CheckBox_ZAKassenbuch.Name = "CheckBox_ZAKassenbuch"
        CheckBox_ZAKassenbuch.Size = New Size(82, 17)
        CheckBox_ZAKassenbuch.TabIndex = 319
        CheckBox_ZAKassenbuch.Text = "Kassenbuch"
        CheckBox_ZAKassenbuch.UseVisualStyleBackColor = True
        '
        'CheckBox_ZAEfsta
        '
        CheckBox_ZAEfsta.AutoSize = True
        CheckBox_ZAEfsta.FlatStyle = FlatStyle.Flat
        CheckBox_ZAEfsta.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        CheckBox_ZAEfsta.Location = New Point(897, 133)
        CheckBox_ZAEfsta.Name = "CheckBox_ZAEfsta"
        CheckBox_ZAEfsta.Size = New Size(57, 17)
        CheckBox_ZAEfsta.TabIndex = 318
        CheckBox_ZAEfsta.Text = "EFSTA"
        CheckBox_ZAEfsta.UseVisualStyleBackColor = True
        '
        'CheckBox_ZAAktiv
        '
        CheckBox_ZAAktiv.AutoSize = True
        CheckBox_ZAAktiv.FlatStyle = FlatStyle.Flat
        CheckBox_ZAAktiv.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        CheckBox_ZAAktiv.Location = New Point(787, 112)
        CheckBox_ZAAktiv.Name = "CheckBox_ZAAktiv"
        CheckBox_ZAAktiv.Size = New Size(46, 17)
        CheckBox_ZAAktiv.TabIndex = 317
        CheckBox_ZAAktiv.Text = "aktiv"
        CheckBox_ZAAktiv.UseVisualStyleBackColor = True
        '
        'Button_ZANeu
        '
        Button_ZANeu.BackColor = Color.LimeGreen
        Button_ZANeu.FlatAppearance.BorderColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Button_ZANeu.FlatStyle = FlatStyle.Popup
    End Sub

End Class
