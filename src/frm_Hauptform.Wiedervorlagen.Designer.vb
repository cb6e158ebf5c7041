Partial Class frm_Hauptform
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.PictureBox_Bueroklammer.Image = My.Resources.Resources.bueroclammer
        Me.PictureBox_Bueroklammer.Location = New System.Drawing.Point(682, 411)
        Me.PictureBox_Bueroklammer.Name = "PictureBox_Bueroklammer"
        Me.PictureBox_Bueroklammer.Size = New System.Drawing.Size(7, 10)
        Me.PictureBox_Bueroklammer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_Bueroklammer.TabIndex = 326
        Me.PictureBox_Bueroklammer.TabStop = False
        Me.ListBox_EmailAnhang.BackColor = System.Drawing.Color.White
        Me.ListBox_EmailAnhang.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox_EmailAnhang.ForeColor = System.Drawing.Color.Red
        Me.ListBox_EmailAnhang.FormattingEnabled = True
        Me.ListBox_EmailAnhang.Location = New System.Drawing.Point(699, 408)
        Me.ListBox_EmailAnhang.MultiColumn = True
        Me.ListBox_EmailAnhang.Name = "ListBox_EmailAnhang"
        Me.ListBox_EmailAnhang.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListBox_EmailAnhang.Size = New System.Drawing.Size(316, 39)
        Me.ListBox_EmailAnhang.TabIndex = 325
        Me.btn_WiedervorlageEmail.BackColor = System.Drawing.Color.White
        Me.btn_WiedervorlageEmail.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_WiedervorlageEmail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_WiedervorlageEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_WiedervorlageEmail.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_WiedervorlageEmail.Image = My.Resources.Resources.uhrschwarz12
        Me.btn_WiedervorlageEmail.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_WiedervorlageEmail.Location = New System.Drawing.Point(237, 76)
        Me.btn_WiedervorlageEmail.Name = "btn_WiedervorlageEmail"
        Me.btn_WiedervorlageEmail.Size = New System.Drawing.Size(25, 24)
        Me.btn_WiedervorlageEmail.TabIndex = 332
        Me.btn_WiedervorlageEmail.TabStop = False
        Me.btn_WiedervorlageEmail.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_WiedervorlageEmail.UseVisualStyleBackColor = False
        Me.Panel_Onlineshop.BackColor = System.Drawing.Color.White
        Me.Panel_Onlineshop.Controls.Add(Me.lbl_OSURL)
        Me.Panel_Onlineshop.Controls.Add(Me.btn_ShopStartseite)
        Me.Panel_Onlineshop.Controls.Add(Me.btn_AlleBilderHochladen)
        Me.Panel_Onlineshop.Controls.Add(Me.btn_BilderVonHeuteHochladen)
        Me.Panel_Onlineshop.Controls.Add(Me.ProgressBar_Upload)
        Me.Panel_Onlineshop.Controls.Add(Me.lbl_UploadFortschritt)
        Me.Panel_Onlineshop.Controls.Add(Me.btn_OSReload)
        Me.Panel_Onlineshop.Controls.Add(Me.btn_OSDBUpload)
        Me.Panel_Onlineshop.Controls.Add(Me.Label29)
        Me.Panel_Onlineshop.Controls.Add(Me.Panel_Webseite)
        Me.Panel_Onlineshop.Location = New System.Drawing.Point(1887, 33)
        Me.Panel_Onlineshop.Name = "Panel_Onlineshop"
        Me.Panel_Onlineshop.Size = New System.Drawing.Size(527, 342)
        Me.Panel_Onlineshop.TabIndex = 55
        Me.Panel_Onlineshop.Visible = False
        Me.lbl_OSURL.AutoSize = True
        Me.lbl_OSURL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_OSURL.ForeColor = System.Drawing.Color.Gray
        Me.lbl_OSURL.Location = New System.Drawing.Point(239, 29)
        Me.lbl_OSURL.Name = "lbl_OSURL"
        Me.lbl_OSURL.Size = New System.Drawing.Size(78, 13)
        Me.lbl_OSURL.TabIndex = 332
        Me.lbl_OSURL.Text = "Shop-URL: xyz"
        Me.btn_ShopStartseite.AllowDrop = True
        Me.btn_ShopStartseite.BackColor = System.Drawing.Color.White
        Me.btn_ShopStartseite.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_ShopStartseite.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_ShopStartseite.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_ShopStartseite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ShopStartseite.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_ShopStartseite.Location = New System.Drawing.Point(239, 58)
        Me.btn_ShopStartseite.Name = "btn_ShopStartseite"
        Me.btn_ShopStartseite.Size = New System.Drawing.Size(135, 33)
        Me.btn_ShopStartseite.TabIndex = 331
        Me.btn_ShopStartseite.Text = "Shop Startseite"
        Me.btn_ShopStartseite.UseVisualStyleBackColor = False
        Me.btn_AlleBilderHochladen.AllowDrop = True
        Me.btn_AlleBilderHochladen.BackColor = System.Drawing.Color.White
        Me.btn_AlleBilderHochladen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_AlleBilderHochladen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_AlleBilderHochladen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_AlleBilderHochladen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_AlleBilderHochladen.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_AlleBilderHochladen.Location = New System.Drawing.Point(597, 58)
        Me.btn_AlleBilderHochladen.Name = "btn_AlleBilderHochladen"
        Me.btn_AlleBilderHochladen.Size = New System.Drawing.Size(132, 33)
        Me.btn_AlleBilderHochladen.TabIndex = 330
        Me.btn_AlleBilderHochladen.Text = "alle Bilder hochladen"
        Me.btn_AlleBilderHochladen.UseVisualStyleBackColor = False
        Me.btn_BilderVonHeuteHochladen.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_BilderVonHeuteHochladen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_BilderVonHeuteHochladen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_BilderVonHeuteHochladen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_BilderVonHeuteHochladen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_BilderVonHeuteHochladen.ForeColor = System.Drawing.Color.White
        Me.btn_BilderVonHeuteHochladen.Location = New System.Drawing.Point(420, 58)
        Me.btn_BilderVonHeuteHochladen.Name = "btn_BilderVonHeuteHochladen"
        Me.btn_BilderVonHeuteHochladen.Size = New System.Drawing.Size(172, 33)
        Me.btn_BilderVonHeuteHochladen.TabIndex = 329
        Me.btn_BilderVonHeuteHochladen.Text = "Bilder von heute hochladen"
        Me.btn_BilderVonHeuteHochladen.UseVisualStyleBackColor = False
        Me.ProgressBar_Upload.Location = New System.Drawing.Point(597, 35)
        Me.ProgressBar_Upload.Name = "ProgressBar_Upload"
        Me.ProgressBar_Upload.Size = New System.Drawing.Size(172, 13)
        Me.ProgressBar_Upload.TabIndex = 328
        Me.ProgressBar_Upload.Visible = False
        Me.lbl_UploadFortschritt.AutoSize = True
        Me.lbl_UploadFortschritt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_UploadFortschritt.ForeColor = System.Drawing.Color.Gray
        Me.lbl_UploadFortschritt.Location = New System.Drawing.Point(596, 16)
        Me.lbl_UploadFortschritt.Name = "lbl_UploadFortschritt"
        Me.lbl_UploadFortschritt.Size = New System.Drawing.Size(84, 13)
        Me.lbl_UploadFortschritt.TabIndex = 327
        Me.lbl_UploadFortschritt.Text = "Uploadfortschritt"
        Me.lbl_UploadFortschritt.Visible = False
        Me.btn_OSReload.BackColor = System.Drawing.Color.White
        Me.btn_OSReload.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_OSReload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_OSReload.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_OSReload.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_OSReload.Image = My.Resources.Resources.aktualisieren
        Me.btn_OSReload.Location = New System.Drawing.Point(379, 58)
        Me.btn_OSReload.Name = "btn_OSReload"
        Me.btn_OSReload.Size = New System.Drawing.Size(36, 33)
        Me.btn_OSReload.TabIndex = 322
        Me.btn_OSReload.UseVisualStyleBackColor = False
        Me.btn_OSDBUpload.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_OSDBUpload.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.btn_OSDBUpload.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_OSDBUpload.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_OSDBUpload.ForeColor = System.Drawing.Color.White
        Me.btn_OSDBUpload.Location = New System.Drawing.Point(23, 58)
        Me.btn_OSDBUpload.Name = "btn_OSDBUpload"
        Me.btn_OSDBUpload.Size = New System.Drawing.Size(211, 33)
        Me.btn_OSDBUpload.TabIndex = 321
        Me.btn_OSDBUpload.Text = "Artikeldaten aktualisieren"
        Me.btn_OSDBUpload.UseVisualStyleBackColor = False
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Gray
        Me.Label29.Location = New System.Drawing.Point(16, 14)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(151, 31)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Onlineshop"
        Me.Panel_Webseite.BackColor = System.Drawing.Color.White
        Me.Panel_Webseite.Controls.Add(Me.WebBrowser_Shop)
        Me.Panel_Webseite.Location = New System.Drawing.Point(23, 99)
        Me.Panel_Webseite.Name = "Panel_Webseite"
        Me.Panel_Webseite.Size = New System.Drawing.Size(388, 188)
        Me.Panel_Webseite.TabIndex = 320
        Me.WebBrowser_Shop.Location = New System.Drawing.Point(34, 20)
        Me.WebBrowser_Shop.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser_Shop.Name = "WebBrowser_Shop"
        Me.WebBrowser_Shop.Size = New System.Drawing.Size(328, 141)
        Me.WebBrowser_Shop.TabIndex = 1
        Me.Panel_Schnellverkauf.BackColor = System.Drawing.Color.White
        Me.Panel_Schnellverkauf.Controls.Add(Me.btn_Schnellverkaufbeenden)
        Me.Panel_Schnellverkauf.Controls.Add(Me.btn_Schnelltastenautombefuellen)
        Me.Panel_Schnellverkauf.Controls.Add(Me.btn_SVZahlung3)
        Me.Panel_Schnellverkauf.Controls.Add(Me.btn_SVZahlung2)
        Me.Panel_Schnellverkauf.Controls.Add(Me.btn_SVZahlung1)
        Me.Panel_Schnellverkauf.Location = New System.Drawing.Point(1075, 58)
        Me.Panel_Schnellverkauf.Name = "Panel_Schnellverkauf"
        Me.Panel_Schnellverkauf.Size = New System.Drawing.Size(184, 219)
        Me.Panel_Schnellverkauf.TabIndex = 54
        Me.Panel_Schnellverkauf.Visible = False
        Me.btn_Schnellverkaufbeenden.BackColor = System.Drawing.Color.White
        Me.btn_Schnellverkaufbeenden.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_Schnellverkaufbeenden.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Schnellverkaufbeenden.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Schnellverkaufbeenden.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_Schnellverkaufbeenden.Location = New System.Drawing.Point(331, 22)
        Me.btn_Schnellverkaufbeenden.Name = "btn_Schnellverkaufbeenden"
        Me.btn_Schnellverkaufbeenden.Size = New System.Drawing.Size(21, 20)
        Me.btn_Schnellverkaufbeenden.TabIndex = 199
        Me.btn_Schnellverkaufbeenden.Text = "X"
        Me.btn_Schnellverkaufbeenden.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_Schnellverkaufbeenden.UseVisualStyleBackColor = False
        Me.btn_Schnelltastenautombefuellen.BackColor = System.Drawing.Color.White
        Me.btn_Schnelltastenautombefuellen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_Schnelltastenautombefuellen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Schnelltastenautombefuellen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Schnelltastenautombefuellen.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_Schnelltastenautombefuellen.Location = New System.Drawing.Point(170, 110)
        Me.btn_Schnelltastenautombefuellen.Name = "btn_Schnelltastenautombefuellen"
        Me.btn_Schnelltastenautombefuellen.Size = New System.Drawing.Size(423, 46)
        Me.btn_Schnelltastenautombefuellen.TabIndex = 126
        Me.btn_Schnelltastenautombefuellen.TabStop = False
        Me.btn_Schnelltastenautombefuellen.Text = "Sie haben noch keine Schnelltasten definiert. Klicken Sie hier um die Schnelltasten automatisch auf Grundlage der Verkaufszahlen zu erstellen."
        Me.btn_Schnelltastenautombefuellen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_Schnelltastenautombefuellen.UseVisualStyleBackColor = False
        Me.btn_Schnelltastenautombefuellen.Visible = False
        Me.btn_SVZahlung3.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Me.btn_SVZahlung3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_SVZahlung3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_SVZahlung3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SVZahlung3.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_SVZahlung3.Location = New System.Drawing.Point(15, 110)
        Me.btn_SVZahlung3.Name = "btn_SVZahlung3"
        Me.btn_SVZahlung3.Size = New System.Drawing.Size(141, 46)
        Me.btn_SVZahlung3.TabIndex = 125
        Me.btn_SVZahlung3.TabStop = False
        Me.btn_SVZahlung3.Text = "Kreditkarte"
        Me.btn_SVZahlung3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_SVZahlung3.UseVisualStyleBackColor = False
        Me.btn_SVZahlung2.BackColor = System.Drawing.Color.FromArgb(128, 255, 128)
        Me.btn_SVZahlung2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_SVZahlung2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_SVZahlung2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SVZahlung2.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_SVZahlung2.Location = New System.Drawing.Point(15, 62)
        Me.btn_SVZahlung2.Name = "btn_SVZahlung2"
        Me.btn_SVZahlung2.Size = New System.Drawing.Size(141, 45)
        Me.btn_SVZahlung2.TabIndex = 124
        Me.btn_SVZahlung2.TabStop = False
        Me.btn_SVZahlung2.Text = "EC-Karte"
        Me.btn_SVZahlung2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_SVZahlung2.UseVisualStyleBackColor = False
        Me.btn_SVZahlung1.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_SVZahlung1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_SVZahlung1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_SVZahlung1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SVZahlung1.ForeColor = System.Drawing.Color.White
        Me.btn_SVZahlung1.Location = New System.Drawing.Point(15, 12)
        Me.btn_SVZahlung1.Name = "btn_SVZahlung1"
        Me.btn_SVZahlung1.Size = New System.Drawing.Size(141, 47)
        Me.btn_SVZahlung1.TabIndex = 123
        Me.btn_SVZahlung1.TabStop = False
        Me.btn_SVZahlung1.Text = "Barzahlung"
        Me.btn_SVZahlung1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_SVZahlung1.UseVisualStyleBackColor = False
        Me.Panel_Firmenuebersicht.BackColor = System.Drawing.Color.White
        Me.Panel_Firmenuebersicht.Controls.Add(Me.CheckBox_Vorjahresschnitt)
        Me.Panel_Firmenuebersicht.Controls.Add(Me.Chart1)
        Me.Panel_Firmenuebersicht.Controls.Add(Me.Panel_TrennerFirmenuebersicht2)
        Me.Panel_Firmenuebersicht.Controls.Add(Me.Panel_TrennerFirmenuebersicht1)
        Me.Panel_Firmenuebersicht.Controls.Add(Me.btn_ChartsAktualisieren)
        Me.Panel_Firmenuebersicht.Controls.Add(Me.lbl_zwabl)
        Me.Panel_Firmenuebersicht.Controls.Add(Me.CheckBox_BeschriftungAusblenden)
        Me.Panel_Firmenuebersicht.Controls.Add(Me.Label41)
        Me.Panel_Firmenuebersicht.Controls.Add(Me.ComboBox_FUE_Art)
        Me.Panel_Firmenuebersicht.Controls.Add(Me.Panel_UmUmsatzstatistiklistview)
        Me.Panel_Firmenuebersicht.Controls.Add(Me.lbl_UmsatzstatistikUnterTitel)
        Me.Panel_Firmenuebersicht.Controls.Add(Me.lbl_UmsatzstatistikTitel)
        Me.Panel_Firmenuebersicht.Controls.Add(Me.lbl_jahre)
        Me.Panel_Firmenuebersicht.Controls.Add(Me.ComboBox_FUE_AnzahlJahre)
        Me.Panel_Firmenuebersicht.Controls.Add(Me.lbl_bisjahr)
        Me.Panel_Firmenuebersicht.Controls.Add(Me.ComboBox_FUE_Jahr)
        Me.Panel_Firmenuebersicht.Controls.Add(Me.lbl_firmenuebersichtTitel)
        Me.Panel_Firmenuebersicht.Location = New System.Drawing.Point(851, 122)
        Me.Panel_Firmenuebersicht.Name = "Panel_Firmenuebersicht"
        Me.Panel_Firmenuebersicht.Size = New System.Drawing.Size(172, 515)
        Me.Panel_Firmenuebersicht.TabIndex = 56
        Me.Panel_Firmenuebersicht.Visible = False
        Me.CheckBox_Vorjahresschnitt.AutoSize = True
        Me.CheckBox_Vorjahresschnitt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_Vorjahresschnitt.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.CheckBox_Vorjahresschnitt.Location = New System.Drawing.Point(607, 54)
        Me.CheckBox_Vorjahresschnitt.Name = "CheckBox_Vorjahresschnitt"
        Me.CheckBox_Vorjahresschnitt.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox_Vorjahresschnitt.TabIndex = 77
        Me.CheckBox_Vorjahresschnitt.TabStop = False
        Me.CheckBox_Vorjahresschnitt.Text = "Vorjahresschnitt"
        Me.CheckBox_Vorjahresschnitt.UseVisualStyleBackColor = True
        Me.Chart1.BorderSkin.BorderColor = System.Drawing.Color.DarkRed
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(1, 80)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.PaletteCustomColors = New System.Drawing.Color() {System.Drawing.Color.LimeGreen, System.Drawing.Color.Tomato, System.Drawing.Color.FromArgb(64, 64, 64), System.Drawing.Color.Goldenrod, System.Drawing.Color.Gray}
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(618, 340)
        Me.Chart1.TabIndex = 46
        Me.Chart1.Text = "Umsatzübersicht"
        Me.Chart1.Visible = False
        Me.Panel_TrennerFirmenuebersicht2.BackColor = System.Drawing.Color.FromArgb(234, 234, 234)
        Me.Panel_TrennerFirmenuebersicht2.Location = New System.Drawing.Point(18, 405)
        Me.Panel_TrennerFirmenuebersicht2.Name = "Panel_TrennerFirmenuebersicht2"
        Me.Panel_TrennerFirmenuebersicht2.Size = New System.Drawing.Size(157, 10)
        Me.Panel_TrennerFirmenuebersicht2.TabIndex = 76
        Me.Panel_TrennerFirmenuebersicht1.BackColor = System.Drawing.Color.FromArgb(234, 234, 234)
        Me.Panel_TrennerFirmenuebersicht1.Location = New System.Drawing.Point(15, 77)
        Me.Panel_TrennerFirmenuebersicht1.Name = "Panel_TrennerFirmenuebersicht1"
        Me.Panel_TrennerFirmenuebersicht1.Size = New System.Drawing.Size(157, 10)
        Me.Panel_TrennerFirmenuebersicht1.TabIndex = 75
        Me.btn_ChartsAktualisieren.BackColor = System.Drawing.Color.White
        Me.btn_ChartsAktualisieren.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_ChartsAktualisieren.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_ChartsAktualisieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ChartsAktualisieren.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_ChartsAktualisieren.Image = My.Resources.Resources.aktualisieren
        Me.btn_ChartsAktualisieren.Location = New System.Drawing.Point(614, 22)
        Me.btn_ChartsAktualisieren.Name = "btn_ChartsAktualisieren"
        Me.btn_ChartsAktualisieren.Size = New System.Drawing.Size(34, 26)
        Me.btn_ChartsAktualisieren.TabIndex = 65
        Me.btn_ChartsAktualisieren.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_ChartsAktualisieren, "Ansicht neu berechnen und aktualisieren")
        Me.btn_ChartsAktualisieren.UseVisualStyleBackColor = False
        Me.lbl_zwabl.AutoSize = True
        Me.lbl_zwabl.BackColor = System.Drawing.Color.OrangeRed
        Me.lbl_zwabl.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_zwabl.ForeColor = System.Drawing.Color.White
        Me.lbl_zwabl.Location = New System.Drawing.Point(312, 11)
        Me.lbl_zwabl.Name = "lbl_zwabl"
        Me.lbl_zwabl.Size = New System.Drawing.Size(365, 31)
        Me.lbl_zwabl.TabIndex = 74
        Me.lbl_zwabl.Text = "Grafik in der Zwischenablage"
        Me.lbl_zwabl.Visible = False
        Me.CheckBox_BeschriftungAusblenden.AutoSize = True
        Me.CheckBox_BeschriftungAusblenden.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_BeschriftungAusblenden.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.CheckBox_BeschriftungAusblenden.Location = New System.Drawing.Point(442, 54)
        Me.CheckBox_BeschriftungAusblenden.Name = "CheckBox_BeschriftungAusblenden"
        Me.CheckBox_BeschriftungAusblenden.Size = New System.Drawing.Size(140, 17)
        Me.CheckBox_BeschriftungAusblenden.TabIndex = 73
        Me.CheckBox_BeschriftungAusblenden.TabStop = False
        Me.CheckBox_BeschriftungAusblenden.Text = "Beschriftung ausblenden"
        Me.CheckBox_BeschriftungAusblenden.UseVisualStyleBackColor = True
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Gray
        Me.Label41.Location = New System.Drawing.Point(21, 55)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(39, 13)
        Me.Label41.TabIndex = 71
        Me.Label41.Text = "Werte:"
        Me.ComboBox_FUE_Art.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_FUE_Art.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ComboBox_FUE_Art.FormattingEnabled = True
        Me.ComboBox_FUE_Art.Items.AddRange(New Object() {"Umsatz", "Erlös", "Artikelumsätze", "Kundenumsätze"})
        Me.ComboBox_FUE_Art.Location = New System.Drawing.Point(73, 52)
        Me.ComboBox_FUE_Art.Name = "ComboBox_FUE_Art"
        Me.ComboBox_FUE_Art.Size = New System.Drawing.Size(102, 21)
        Me.ComboBox_FUE_Art.TabIndex = 72
        Me.ComboBox_FUE_Art.TabStop = False
        Me.ComboBox_FUE_Art.Text = "Umsatz"
        Me.Panel_UmUmsatzstatistiklistview.BackColor = System.Drawing.Color.White
        Me.Panel_UmUmsatzstatistiklistview.Controls.Add(Me.ListView_Umsatzstatistik)
        Me.Panel_UmUmsatzstatistiklistview.Location = New System.Drawing.Point(20, 470)
        Me.Panel_UmUmsatzstatistiklistview.Name = "Panel_UmUmsatzstatistiklistview"
        Me.Panel_UmUmsatzstatistiklistview.Size = New System.Drawing.Size(634, 71)
        Me.Panel_UmUmsatzstatistiklistview.TabIndex = 68
        Me.ListView_Umsatzstatistik.BackColor = System.Drawing.Color.White
        Me.ListView_Umsatzstatistik.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_Umsatzstatistik.ContextMenuStrip = Me.ContextMenuFirmenUebersicht
        Me.ListView_Umsatzstatistik.FullRowSelect = True
        Me.ListView_Umsatzstatistik.GridLines = True
        Me.ListView_Umsatzstatistik.HideSelection = False
        Me.ListView_Umsatzstatistik.Location = New System.Drawing.Point(4, 13)
        Me.ListView_Umsatzstatistik.Name = "ListView_Umsatzstatistik"
        Me.ListView_Umsatzstatistik.ShowItemToolTips = True
        Me.ListView_Umsatzstatistik.Size = New System.Drawing.Size(605, 40)
        Me.ListView_Umsatzstatistik.TabIndex = 38
        Me.ListView_Umsatzstatistik.TabStop = False
        Me.ListView_Umsatzstatistik.UseCompatibleStateImageBehavior = False
        Me.ListView_Umsatzstatistik.View = System.Windows.Forms.View.Details
        Me.ContextMenuFirmenUebersicht.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem34, Me.ToolStripMenuItem35})
        Me.ContextMenuFirmenUebersicht.Name = "ContextMenuAuftragsPosVorschau"
        Me.ContextMenuFirmenUebersicht.Size = New System.Drawing.Size(194, 48)
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.Size = New System.Drawing.Size(193, 22)
        Me.ToolStripMenuItem34.Text = "Liste als CSV speichern"
        Me.ToolStripMenuItem35.Name = "ToolStripMenuItem35"
        Me.ToolStripMenuItem35.Size = New System.Drawing.Size(193, 22)
        Me.ToolStripMenuItem35.Text = "Liste drucken"
        Me.lbl_UmsatzstatistikUnterTitel.AutoSize = True
        Me.lbl_UmsatzstatistikUnterTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_UmsatzstatistikUnterTitel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_UmsatzstatistikUnterTitel.Location = New System.Drawing.Point(19, 451)
        Me.lbl_UmsatzstatistikUnterTitel.Name = "lbl_UmsatzstatistikUnterTitel"
        Me.lbl_UmsatzstatistikUnterTitel.Size = New System.Drawing.Size(204, 13)
        Me.lbl_UmsatzstatistikUnterTitel.TabIndex = 67
        Me.lbl_UmsatzstatistikUnterTitel.Text = "Top 10-100 Artikel, Aufträge oder Kunden"
        Me.lbl_UmsatzstatistikTitel.AutoSize = True
        Me.lbl_UmsatzstatistikTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_UmsatzstatistikTitel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_UmsatzstatistikTitel.Location = New System.Drawing.Point(16, 418)
        Me.lbl_UmsatzstatistikTitel.Name = "lbl_UmsatzstatistikTitel"
        Me.lbl_UmsatzstatistikTitel.Size = New System.Drawing.Size(200, 31)
        Me.lbl_UmsatzstatistikTitel.TabIndex = 66
        Me.lbl_UmsatzstatistikTitel.Text = "Umsatzstatistik"
        Me.lbl_jahre.AutoSize = True
        Me.lbl_jahre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_jahre.ForeColor = System.Drawing.Color.Gray
        Me.lbl_jahre.Location = New System.Drawing.Point(325, 55)
        Me.lbl_jahre.Name = "lbl_jahre"
        Me.lbl_jahre.Size = New System.Drawing.Size(36, 13)
        Me.lbl_jahre.TabIndex = 44
        Me.lbl_jahre.Text = "Jahre:"
        Me.ComboBox_FUE_AnzahlJahre.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_FUE_AnzahlJahre.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ComboBox_FUE_AnzahlJahre.FormattingEnabled = True
        Me.ComboBox_FUE_AnzahlJahre.Items.AddRange(New Object() {"2", "3", "4", "5"})
        Me.ComboBox_FUE_AnzahlJahre.Location = New System.Drawing.Point(377, 52)
        Me.ComboBox_FUE_AnzahlJahre.Name = "ComboBox_FUE_AnzahlJahre"
        Me.ComboBox_FUE_AnzahlJahre.Size = New System.Drawing.Size(37, 21)
        Me.ComboBox_FUE_AnzahlJahre.TabIndex = 45
        Me.ComboBox_FUE_AnzahlJahre.TabStop = False
        Me.ComboBox_FUE_AnzahlJahre.Text = "2"
        Me.lbl_bisjahr.AutoSize = True
        Me.lbl_bisjahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_bisjahr.ForeColor = System.Drawing.Color.Gray
        Me.lbl_bisjahr.Location = New System.Drawing.Point(198, 55)
        Me.lbl_bisjahr.Name = "lbl_bisjahr"
        Me.lbl_bisjahr.Size = New System.Drawing.Size(46, 13)
        Me.lbl_bisjahr.TabIndex = 42
        Me.lbl_bisjahr.Text = "bis Jahr:"
        Me.ComboBox_FUE_Jahr.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_FUE_Jahr.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ComboBox_FUE_Jahr.FormattingEnabled = True
        Me.ComboBox_FUE_Jahr.Items.AddRange(New Object() {"2018", "2017", "2016"})
        Me.ComboBox_FUE_Jahr.Location = New System.Drawing.Point(250, 52)
        Me.ComboBox_FUE_Jahr.Name = "ComboBox_FUE_Jahr"
        Me.ComboBox_FUE_Jahr.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox_FUE_Jahr.TabIndex = 43
        Me.ComboBox_FUE_Jahr.TabStop = False
        Me.ComboBox_FUE_Jahr.Text = "2018"
        Me.lbl_firmenuebersichtTitel.AutoSize = True
        Me.lbl_firmenuebersichtTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_firmenuebersichtTitel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_firmenuebersichtTitel.Location = New System.Drawing.Point(16, 14)
        Me.lbl_firmenuebersichtTitel.Name = "lbl_firmenuebersichtTitel"
        Me.lbl_firmenuebersichtTitel.Size = New System.Drawing.Size(209, 31)
        Me.lbl_firmenuebersichtTitel.TabIndex = 0
        Me.lbl_firmenuebersichtTitel.Text = "Firmenübersicht"
        Me.Panel_Wiedervorlage.BackColor = System.Drawing.Color.White
        Me.Panel_Wiedervorlage.Controls.Add(Me.btn_WVArchiv)
        Me.Panel_Wiedervorlage.Controls.Add(Me.CheckBox_WVMitarbeiter)
        Me.Panel_Wiedervorlage.Controls.Add(Me.CheckBox_WVKategorie)
        Me.Panel_Wiedervorlage.Controls.Add(Me.Label148)
        Me.Panel_Wiedervorlage.Controls.Add(Me.CheckBox_WVFaellig)
        Me.Panel_Wiedervorlage.Controls.Add(Me.Panel_WiederVorlageUnten)
        Me.Panel_Wiedervorlage.Controls.Add(Me.Panel_RundumWiederVorlageListview)
        Me.Panel_Wiedervorlage.Controls.Add(Me.btn_WValle)
        Me.Panel_Wiedervorlage.Controls.Add(Me.btn_WVmonat)
        Me.Panel_Wiedervorlage.Controls.Add(Me.btn_WVNachestenMonat)
        Me.Panel_Wiedervorlage.Controls.Add(Me.btn_WVheute)
        Me.Panel_Wiedervorlage.Controls.Add(Me.lbl_WiedervorlageTitel)
        Me.Panel_Wiedervorlage.Location = New System.Drawing.Point(531, 466)
        Me.Panel_Wiedervorlage.Name = "Panel_Wiedervorlage"
        Me.Panel_Wiedervorlage.Size = New System.Drawing.Size(227, 187)
        Me.Panel_Wiedervorlage.TabIndex = 57
        Me.Panel_Wiedervorlage.Visible = False
        Me.btn_WVArchiv.AllowDrop = True
        Me.btn_WVArchiv.BackColor = System.Drawing.Color.White
        Me.btn_WVArchiv.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_WVArchiv.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_WVArchiv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_WVArchiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_WVArchiv.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_WVArchiv.Location = New System.Drawing.Point(438, 57)
        Me.btn_WVArchiv.Name = "btn_WVArchiv"
        Me.btn_WVArchiv.Size = New System.Drawing.Size(105, 26)
        Me.btn_WVArchiv.TabIndex = 326
        Me.btn_WVArchiv.TabStop = False
        Me.btn_WVArchiv.Text = "Archiv"
        Me.btn_WVArchiv.UseVisualStyleBackColor = False
        Me.CheckBox_WVMitarbeiter.AutoSize = True
        Me.CheckBox_WVMitarbeiter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_WVMitarbeiter.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.CheckBox_WVMitarbeiter.Location = New System.Drawing.Point(715, 66)
        Me.CheckBox_WVMitarbeiter.Name = "CheckBox_WVMitarbeiter"
        Me.CheckBox_WVMitarbeiter.Size = New System.Drawing.Size(72, 17)
        Me.CheckBox_WVMitarbeiter.TabIndex = 325
        Me.CheckBox_WVMitarbeiter.TabStop = False
        Me.CheckBox_WVMitarbeiter.Text = "Mitarbeiter"
        Me.CheckBox_WVMitarbeiter.UseVisualStyleBackColor = True
        Me.CheckBox_WVKategorie.AutoSize = True
        Me.CheckBox_WVKategorie.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_WVKategorie.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.CheckBox_WVKategorie.Location = New System.Drawing.Point(641, 66)
        Me.CheckBox_WVKategorie.Name = "CheckBox_WVKategorie"
        Me.CheckBox_WVKategorie.Size = New System.Drawing.Size(68, 17)
        Me.CheckBox_WVKategorie.TabIndex = 324
        Me.CheckBox_WVKategorie.TabStop = False
        Me.CheckBox_WVKategorie.Text = "Kategorie"
        Me.CheckBox_WVKategorie.UseVisualStyleBackColor = True
        Me.Label148.AutoSize = True
        Me.Label148.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.Gray
        Me.Label148.Location = New System.Drawing.Point(567, 47)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(58, 13)
        Me.Label148.TabIndex = 323
        Me.Label148.Text = "Sortierung:"
        Me.CheckBox_WVFaellig.AutoSize = True
        Me.CheckBox_WVFaellig.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_WVFaellig.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.CheckBox_WVFaellig.Location = New System.Drawing.Point(570, 66)
        Me.CheckBox_WVFaellig.Name = "CheckBox_WVFaellig"
        Me.CheckBox_WVFaellig.Size = New System.Drawing.Size(64, 17)
        Me.CheckBox_WVFaellig.TabIndex = 322
        Me.CheckBox_WVFaellig.TabStop = False
        Me.CheckBox_WVFaellig.Text = "Fälligkeit"
        Me.CheckBox_WVFaellig.UseVisualStyleBackColor = True
        Me.Panel_WiederVorlageUnten.BackColor = System.Drawing.Color.White
        Me.Panel_WiederVorlageUnten.Controls.Add(Me.btn_ReferenzAufrufen)
        Me.Panel_WiederVorlageUnten.Controls.Add(Me.btn_WVAlteLoeschen)
        Me.Panel_WiederVorlageUnten.Controls.Add(Me.btn_WVPlus1W)
        Me.Panel_WiederVorlageUnten.Controls.Add(Me.btn_WVPlus1M)
        Me.Panel_WiederVorlageUnten.Controls.Add(Me.btn_WVPlus7T)
        Me.Panel_WiederVorlageUnten.Controls.Add(Me.btn_WVabbrechen)
        Me.Panel_WiederVorlageUnten.Controls.Add(Me.btn_WVSpeichern)
        Me.Panel_WiederVorlageUnten.Controls.Add(Me.lbl_wiedervorlageerstelltamvon)
        Me.Panel_WiederVorlageUnten.Controls.Add(Me.Label161)
        Me.Panel_WiederVorlageUnten.Controls.Add(Me.DateTimePicker_WVTermin)
        Me.Panel_WiederVorlageUnten.Controls.Add(Me.Label160)
        Me.Panel_WiederVorlageUnten.Controls.Add(Me.ComboBox_WVErsteller)
        Me.Panel_WiederVorlageUnten.Controls.Add(Me.TextBox_WVReferenz)
        Me.Panel_WiederVorlageUnten.Controls.Add(Me.Label159)
        Me.Panel_WiederVorlageUnten.Controls.Add(Me.Label158)
        Me.Panel_WiederVorlageUnten.Controls.Add(Me.ComboBox_WVThema)
        Me.Panel_WiederVorlageUnten.Controls.Add(Me.TextBox_WVText)
        Me.Panel_WiederVorlageUnten.Controls.Add(Me.Label156)
        Me.Panel_WiederVorlageUnten.Controls.Add(Me.Label157)
        Me.Panel_WiederVorlageUnten.Controls.Add(Me.TextBox_WVTitel)
        Me.Panel_WiederVorlageUnten.Controls.Add(Me.btn_WVloeschen)
        Me.Panel_WiederVorlageUnten.Controls.Add(Me.btn_WVneu)
        Me.Panel_WiederVorlageUnten.Controls.Add(Me.btn_WVerledigt)
        Me.Panel_WiederVorlageUnten.Location = New System.Drawing.Point(22, 353)
        Me.Panel_WiederVorlageUnten.Name = "Panel_WiederVorlageUnten"
        Me.Panel_WiederVorlageUnten.Size = New System.Drawing.Size(887, 258)
        Me.Panel_WiederVorlageUnten.TabIndex = 321
        Me.btn_ReferenzAufrufen.BackColor = System.Drawing.Color.White
        Me.btn_ReferenzAufrufen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_ReferenzAufrufen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_ReferenzAufrufen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ReferenzAufrufen.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_ReferenzAufrufen.Location = New System.Drawing.Point(648, 46)
        Me.btn_ReferenzAufrufen.Name = "btn_ReferenzAufrufen"
        Me.btn_ReferenzAufrufen.Size = New System.Drawing.Size(124, 21)
        Me.btn_ReferenzAufrufen.TabIndex = 343
        Me.btn_ReferenzAufrufen.TabStop = False
        Me.btn_ReferenzAufrufen.Text = "Referenz aufrufen"
        Me.btn_ReferenzAufrufen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_ReferenzAufrufen.UseVisualStyleBackColor = False
        Me.btn_WVAlteLoeschen.BackColor = System.Drawing.Color.OrangeRed
        Me.btn_WVAlteLoeschen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_WVAlteLoeschen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_WVAlteLoeschen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_WVAlteLoeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_WVAlteLoeschen.ForeColor = System.Drawing.Color.White
        Me.btn_WVAlteLoeschen.Image = My.Resources.Resources.icon_delete_rot_weisserhintergrund
        Me.btn_WVAlteLoeschen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_WVAlteLoeschen.Location = New System.Drawing.Point(253, 1)
        Me.btn_WVAlteLoeschen.Name = "btn_WVAlteLoeschen"
        Me.btn_WVAlteLoeschen.Size = New System.Drawing.Size(172, 26)
        Me.btn_WVAlteLoeschen.TabIndex = 342
        Me.btn_WVAlteLoeschen.TabStop = False
        Me.btn_WVAlteLoeschen.Text = "  alte Einträge löschen"
        Me.btn_WVAlteLoeschen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_WVAlteLoeschen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_WVAlteLoeschen.UseVisualStyleBackColor = False
        Me.btn_WVAlteLoeschen.Visible = False
        Me.btn_WVPlus1W.BackColor = System.Drawing.Color.White
        Me.btn_WVPlus1W.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_WVPlus1W.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_WVPlus1W.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_WVPlus1W.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_WVPlus1W.Location = New System.Drawing.Point(360, 97)
        Me.btn_WVPlus1W.Name = "btn_WVPlus1W"
        Me.btn_WVPlus1W.Size = New System.Drawing.Size(38, 19)
        Me.btn_WVPlus1W.TabIndex = 340
        Me.btn_WVPlus1W.TabStop = False
        Me.btn_WVPlus1W.Text = "+1J"
        Me.btn_WVPlus1W.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_WVPlus1W.UseVisualStyleBackColor = False
        Me.btn_WVPlus1M.BackColor = System.Drawing.Color.White
        Me.btn_WVPlus1M.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_WVPlus1M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_WVPlus1M.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_WVPlus1M.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_WVPlus1M.Location = New System.Drawing.Point(317, 97)
        Me.btn_WVPlus1M.Name = "btn_WVPlus1M"
        Me.btn_WVPlus1M.Size = New System.Drawing.Size(38, 19)
        Me.btn_WVPlus1M.TabIndex = 339
        Me.btn_WVPlus1M.TabStop = False
        Me.btn_WVPlus1M.Text = "+1M"
        Me.btn_WVPlus1M.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_WVPlus1M.UseVisualStyleBackColor = False
        Me.btn_WVPlus7T.BackColor = System.Drawing.Color.White
        Me.btn_WVPlus7T.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_WVPlus7T.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_WVPlus7T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_WVPlus7T.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_WVPlus7T.Location = New System.Drawing.Point(274, 97)
        Me.btn_WVPlus7T.Name = "btn_WVPlus7T"
        Me.btn_WVPlus7T.Size = New System.Drawing.Size(38, 19)
        Me.btn_WVPlus7T.TabIndex = 338
        Me.btn_WVPlus7T.TabStop = False
        Me.btn_WVPlus7T.Text = "+7T"
        Me.btn_WVPlus7T.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_WVPlus7T.UseVisualStyleBackColor = False
        Me.btn_WVabbrechen.BackColor = System.Drawing.Color.White
        Me.btn_WVabbrechen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_WVabbrechen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_WVabbrechen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_WVabbrechen.ForeColor = System.Drawing.Color.OrangeRed
        Me.btn_WVabbrechen.Image = My.Resources.Resources.icon_delete_rot_weisserhintergrund
        Me.btn_WVabbrechen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_WVabbrechen.Location = New System.Drawing.Point(757, 46)
        Me.btn_WVabbrechen.Name = "btn_WVabbrechen"
        Me.btn_WVabbrechen.Size = New System.Drawing.Size(118, 29)
        Me.btn_WVabbrechen.TabIndex = 337
        Me.btn_WVabbrechen.TabStop = False
        Me.btn_WVabbrechen.Text = " abbrechen"
        Me.btn_WVabbrechen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_WVabbrechen.UseVisualStyleBackColor = False
        Me.btn_WVSpeichern.AllowDrop = True
        Me.btn_WVSpeichern.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_WVSpeichern.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_WVSpeichern.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_WVSpeichern.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_WVSpeichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_WVSpeichern.ForeColor = System.Drawing.Color.White
        Me.btn_WVSpeichern.Location = New System.Drawing.Point(757, 79)
        Me.btn_WVSpeichern.Name = "btn_WVSpeichern"
        Me.btn_WVSpeichern.Size = New System.Drawing.Size(118, 29)
        Me.btn_WVSpeichern.TabIndex = 336
        Me.btn_WVSpeichern.TabStop = False
        Me.btn_WVSpeichern.Text = "speichern"
        Me.btn_WVSpeichern.UseVisualStyleBackColor = False
        Me.lbl_wiedervorlageerstelltamvon.AutoSize = True
        Me.lbl_wiedervorlageerstelltamvon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_wiedervorlageerstelltamvon.ForeColor = System.Drawing.Color.Gray
        Me.lbl_wiedervorlageerstelltamvon.Location = New System.Drawing.Point(461, 99)
        Me.lbl_wiedervorlageerstelltamvon.Name = "lbl_wiedervorlageerstelltamvon"
        Me.lbl_wiedervorlageerstelltamvon.Size = New System.Drawing.Size(249, 13)
        Me.lbl_wiedervorlageerstelltamvon.TabIndex = 334
        Me.lbl_wiedervorlageerstelltamvon.Text = "Erstellt am 13.11.2018 10:45 von Erika Beispiel"
        Me.Label161.AutoSize = True
        Me.Label161.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.ForeColor = System.Drawing.Color.Gray
        Me.Label161.Location = New System.Drawing.Point(1, 99)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(42, 13)
        Me.Label161.TabIndex = 333
        Me.Label161.Text = "Termin:"
        Me.DateTimePicker_WVTermin.Location = New System.Drawing.Point(68, 96)
        Me.DateTimePicker_WVTermin.Name = "DateTimePicker_WVTermin"
        Me.DateTimePicker_WVTermin.Size = New System.Drawing.Size(200, 20)
        Me.DateTimePicker_WVTermin.TabIndex = 332
        Me.DateTimePicker_WVTermin.TabStop = False
        Me.Label160.AutoSize = True
        Me.Label160.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.ForeColor = System.Drawing.Color.Gray
        Me.Label160.Location = New System.Drawing.Point(1, 74)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(47, 13)
        Me.Label160.TabIndex = 330
        Me.Label160.Text = "Ersteller:"
        Me.ComboBox_WVErsteller.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_WVErsteller.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ComboBox_WVErsteller.FormattingEnabled = True
        Me.ComboBox_WVErsteller.Location = New System.Drawing.Point(68, 71)
        Me.ComboBox_WVErsteller.Name = "ComboBox_WVErsteller"
        Me.ComboBox_WVErsteller.Size = New System.Drawing.Size(200, 21)
        Me.ComboBox_WVErsteller.TabIndex = 331
        Me.ComboBox_WVErsteller.TabStop = False
        Me.TextBox_WVReferenz.Location = New System.Drawing.Point(520, 46)
        Me.TextBox_WVReferenz.MaxLength = 255
        Me.TextBox_WVReferenz.Name = "TextBox_WVReferenz"
        Me.TextBox_WVReferenz.Size = New System.Drawing.Size(124, 20)
        Me.TextBox_WVReferenz.TabIndex = 329
        Me.TextBox_WVReferenz.TabStop = False
        Me.Label159.AutoSize = True
        Me.Label159.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.ForeColor = System.Drawing.Color.Gray
        Me.Label159.Location = New System.Drawing.Point(461, 49)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(53, 13)
        Me.Label159.TabIndex = 328
        Me.Label159.Text = "Referenz:"
        Me.Label158.AutoSize = True
        Me.Label158.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.ForeColor = System.Drawing.Color.Gray
        Me.Label158.Location = New System.Drawing.Point(1, 49)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(55, 13)
        Me.Label158.TabIndex = 326
        Me.Label158.Text = "Kategorie:"
        Me.ComboBox_WVThema.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_WVThema.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ComboBox_WVThema.FormattingEnabled = True
        Me.ComboBox_WVThema.Items.AddRange(New Object() {"Auftrag", "Kunde", "Artikel", "Email", "Termin", "Erinnerung", "Anruf", "Projekt"})
        Me.ComboBox_WVThema.Location = New System.Drawing.Point(68, 46)
        Me.ComboBox_WVThema.Name = "ComboBox_WVThema"
        Me.ComboBox_WVThema.Size = New System.Drawing.Size(200, 21)
        Me.ComboBox_WVThema.TabIndex = 327
        Me.ComboBox_WVThema.TabStop = False
        Me.TextBox_WVText.Location = New System.Drawing.Point(68, 145)
        Me.TextBox_WVText.MaxLength = 255
        Me.TextBox_WVText.Multiline = True
        Me.TextBox_WVText.Name = "TextBox_WVText"
        Me.TextBox_WVText.Size = New System.Drawing.Size(636, 111)
        Me.TextBox_WVText.TabIndex = 325
        Me.TextBox_WVText.TabStop = False
        Me.Label156.AutoSize = True
        Me.Label156.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.ForeColor = System.Drawing.Color.Gray
        Me.Label156.Location = New System.Drawing.Point(1, 148)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(31, 13)
        Me.Label156.TabIndex = 323
        Me.Label156.Text = "Text:"
        Me.Label157.AutoSize = True
        Me.Label157.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.ForeColor = System.Drawing.Color.Gray
        Me.Label157.Location = New System.Drawing.Point(1, 123)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(30, 13)
        Me.Label157.TabIndex = 322
        Me.Label157.Text = "Titel:"
        Me.TextBox_WVTitel.Location = New System.Drawing.Point(68, 121)
        Me.TextBox_WVTitel.MaxLength = 255
        Me.TextBox_WVTitel.Name = "TextBox_WVTitel"
        Me.TextBox_WVTitel.Size = New System.Drawing.Size(636, 20)
        Me.TextBox_WVTitel.TabIndex = 324
        Me.TextBox_WVTitel.TabStop = False
        Me.btn_WVloeschen.BackColor = System.Drawing.Color.OrangeRed
        Me.btn_WVloeschen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_WVloeschen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_WVloeschen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_WVloeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_WVloeschen.ForeColor = System.Drawing.Color.White
        Me.btn_WVloeschen.Image = My.Resources.Resources.icon_delete_rot_weisserhintergrund
        Me.btn_WVloeschen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_WVloeschen.Location = New System.Drawing.Point(0, 1)
        Me.btn_WVloeschen.Name = "btn_WVloeschen"
        Me.btn_WVloeschen.Size = New System.Drawing.Size(93, 26)
        Me.btn_WVloeschen.TabIndex = 312
        Me.btn_WVloeschen.TabStop = False
        Me.btn_WVloeschen.Text = "  löschen"
        Me.btn_WVloeschen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_WVloeschen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_WVloeschen.UseVisualStyleBackColor = False
        Me.btn_WVneu.BackColor = System.Drawing.Color.White
        Me.btn_WVneu.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btn_WVneu.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_WVneu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_WVneu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_WVneu.ForeColor = System.Drawing.Color.Black
        Me.btn_WVneu.Image = My.Resources.Resources.Button_neuefunktionen
        Me.btn_WVneu.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_WVneu.Location = New System.Drawing.Point(757, 13)
        Me.btn_WVneu.Name = "btn_WVneu"
        Me.btn_WVneu.Size = New System.Drawing.Size(118, 29)
        Me.btn_WVneu.TabIndex = 320
        Me.btn_WVneu.TabStop = False
        Me.btn_WVneu.Text = "  Neu"
        Me.btn_WVneu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_WVneu.UseVisualStyleBackColor = False
        Me.btn_WVerledigt.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_WVerledigt.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.btn_WVerledigt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_WVerledigt.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_WVerledigt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_WVerledigt.ForeColor = System.Drawing.Color.White
        Me.btn_WVerledigt.Location = New System.Drawing.Point(96, 1)
        Me.btn_WVerledigt.Name = "btn_WVerledigt"
        Me.btn_WVerledigt.Size = New System.Drawing.Size(154, 26)
        Me.btn_WVerledigt.TabIndex = 317
        Me.btn_WVerledigt.TabStop = False
        Me.btn_WVerledigt.Text = "auf morgen verschieben"
        Me.btn_WVerledigt.UseVisualStyleBackColor = False
        Me.Panel_RundumWiederVorlageListview.BackColor = System.Drawing.Color.White
        Me.Panel_RundumWiederVorlageListview.Controls.Add(Me.ListView_Wiedervorlage)
        Me.Panel_RundumWiederVorlageListview.Location = New System.Drawing.Point(22, 88)
        Me.Panel_RundumWiederVorlageListview.Name = "Panel_RundumWiederVorlageListview"
        Me.Panel_RundumWiederVorlageListview.Size = New System.Drawing.Size(659, 236)
        Me.Panel_RundumWiederVorlageListview.TabIndex = 319
        Me.ListView_Wiedervorlage.AllowDrop = True
        Me.ListView_Wiedervorlage.BackColor = System.Drawing.Color.White
        Me.ListView_Wiedervorlage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_Wiedervorlage.ContextMenuStrip = Me.ContextMenuWiedervorlage
        Me.ListView_Wiedervorlage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_Wiedervorlage.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ListView_Wiedervorlage.FullRowSelect = True
    End Sub

End Class
