Partial Class frm_Einstellungen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows-Formular-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows-Formular-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.btn_Lizenzierung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Lizenzierung.ForeColor = System.Drawing.Color.Gray
        Me.btn_Lizenzierung.Location = New System.Drawing.Point(0, 306)
        Me.btn_Lizenzierung.Name = "btn_Lizenzierung"
        Me.btn_Lizenzierung.Size = New System.Drawing.Size(197, 49)
        Me.btn_Lizenzierung.TabIndex = 69
        Me.btn_Lizenzierung.Text = "   LIZENZIERUNG" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   RESET, MANDANTEN"
        Me.btn_Lizenzierung.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Lizenzierung.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn_Lizenzierung, "Lizenznummer eingeben, Lizenzlaufzeit und  Datenreset")
        Me.btn_Lizenzierung.UseVisualStyleBackColor = False
        '
        'btn_zahlarten
        '
        Me.btn_zahlarten.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_zahlarten.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_zahlarten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_zahlarten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_zahlarten.ForeColor = System.Drawing.Color.Gray
        Me.btn_zahlarten.Location = New System.Drawing.Point(0, 258)
        Me.btn_zahlarten.Name = "btn_zahlarten"
        Me.btn_zahlarten.Size = New System.Drawing.Size(197, 49)
        Me.btn_zahlarten.TabIndex = 68
        Me.btn_zahlarten.Text = "   ZAHLARTEN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   NUMMERNKREISE"
        Me.btn_zahlarten.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_zahlarten.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn_zahlarten, "Zahlarten und Nummernkreise")
        Me.btn_zahlarten.UseVisualStyleBackColor = False
        '
        'Panel_LinksOben
        '
        Me.Panel_LinksOben.BackColor = System.Drawing.Color.White
        Me.Panel_LinksOben.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_LinksOben.Controls.Add(Me.PictureBox2)
        Me.Panel_LinksOben.Controls.Add(Me.lbl_Arbeitsbereich)
        Me.Panel_LinksOben.Controls.Add(Me.Label4)
        Me.Panel_LinksOben.Controls.Add(Me.Label6)
        Me.Panel_LinksOben.Controls.Add(Me.Label9)
        Me.Panel_LinksOben.ForeColor = System.Drawing.Color.Black
        Me.Panel_LinksOben.Location = New System.Drawing.Point(0, 0)
        Me.Panel_LinksOben.Name = "Panel_LinksOben"
        Me.Panel_LinksOben.Size = New System.Drawing.Size(197, 759)
        Me.Panel_LinksOben.TabIndex = 65
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.bonitlogo
        Me.PictureBox2.Location = New System.Drawing.Point(9, 8)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(178, 64)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 97
        Me.PictureBox2.TabStop = False
        '
        'lbl_Arbeitsbereich
        '
        Me.lbl_Arbeitsbereich.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Arbeitsbereich.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Arbeitsbereich.Location = New System.Drawing.Point(21, 90)
        Me.lbl_Arbeitsbereich.Name = "lbl_Arbeitsbereich"
        Me.lbl_Arbeitsbereich.Size = New System.Drawing.Size(153, 15)
        Me.lbl_Arbeitsbereich.TabIndex = 92
        Me.lbl_Arbeitsbereich.Text = "Business-Software"
        Me.lbl_Arbeitsbereich.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(94, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 16)
        Me.Label4.TabIndex = 94
        Me.Label4.Text = "ERP"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(51, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 93
        Me.Label6.Text = "TorleVia"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(129, 76)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 16)
        Me.Label9.TabIndex = 95
        Me.Label9.Text = "2 "
        '
        'Panel_Volltextsuche
        '
        Me.Panel_Volltextsuche.BackColor = System.Drawing.Color.White
        Me.Panel_Volltextsuche.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Volltextsuche.Controls.Add(Me.label_Onlineshopauswahl)
        Me.Panel_Volltextsuche.Controls.Add(Me.ComboBox_Onlineshopauswahl)
        Me.Panel_Volltextsuche.Controls.Add(Me.TextBox_Parkbox)
        Me.Panel_Volltextsuche.Location = New System.Drawing.Point(196, 0)
        Me.Panel_Volltextsuche.Name = "Panel_Volltextsuche"
        Me.Panel_Volltextsuche.Size = New System.Drawing.Size(1143, 49)
        Me.Panel_Volltextsuche.TabIndex = 64
        '
        'label_Onlineshopauswahl
        '
        Me.label_Onlineshopauswahl.AutoSize = True
        Me.label_Onlineshopauswahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_Onlineshopauswahl.ForeColor = System.Drawing.Color.Gray
        Me.label_Onlineshopauswahl.Location = New System.Drawing.Point(452, 18)
        Me.label_Onlineshopauswahl.Name = "label_Onlineshopauswahl"
        Me.label_Onlineshopauswahl.Size = New System.Drawing.Size(126, 13)
        Me.label_Onlineshopauswahl.TabIndex = 329
        Me.label_Onlineshopauswahl.Text = "Verwendeter Onlineshop:"
        Me.label_Onlineshopauswahl.Visible = False
        '
        'ComboBox_Onlineshopauswahl
        '
        Me.ComboBox_Onlineshopauswahl.FormattingEnabled = True
        Me.ComboBox_Onlineshopauswahl.Items.AddRange(New Object() {"System vor 2023", "WIX", "WooCommerce", "Shop24"})
        Me.ComboBox_Onlineshopauswahl.Location = New System.Drawing.Point(597, 15)
        Me.ComboBox_Onlineshopauswahl.Name = "ComboBox_Onlineshopauswahl"
        Me.ComboBox_Onlineshopauswahl.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox_Onlineshopauswahl.TabIndex = 1
        Me.ComboBox_Onlineshopauswahl.Visible = False
        '
        'TextBox_Parkbox
        '
        Me.TextBox_Parkbox.Location = New System.Drawing.Point(1096, 16)
        Me.TextBox_Parkbox.Name = "TextBox_Parkbox"
        Me.TextBox_Parkbox.Size = New System.Drawing.Size(32, 20)
        Me.TextBox_Parkbox.TabIndex = 0
        '
        'btn_allgemeineeinstellungen
        '
        Me.btn_allgemeineeinstellungen.BackColor = System.Drawing.Color.White
        Me.btn_allgemeineeinstellungen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_allgemeineeinstellungen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_allgemeineeinstellungen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_allgemeineeinstellungen.ForeColor = System.Drawing.Color.LimeGreen
        Me.btn_allgemeineeinstellungen.Location = New System.Drawing.Point(0, 114)
        Me.btn_allgemeineeinstellungen.Name = "btn_allgemeineeinstellungen"
        Me.btn_allgemeineeinstellungen.Size = New System.Drawing.Size(197, 49)
        Me.btn_allgemeineeinstellungen.TabIndex = 67
        Me.btn_allgemeineeinstellungen.Text = "   ALLG. EINSTELLUNGEN"
        Me.btn_allgemeineeinstellungen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_allgemeineeinstellungen.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.btn_allgemeineeinstellungen, "allgemeine Einstellungen")
        Me.btn_allgemeineeinstellungen.UseVisualStyleBackColor = False
        '
        'Panel_allgemein
        '
        Me.Panel_allgemein.AutoScroll = True
        Me.Panel_allgemein.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel_allgemein.Controls.Add(Me.PanelD1)
        Me.Panel_allgemein.Controls.Add(Me.Panel2)
        Me.Panel_allgemein.Controls.Add(Me.Panel_StandardwerteAuftrag)
        Me.Panel_allgemein.Controls.Add(Me.PanelD5)
        Me.Panel_allgemein.Controls.Add(Me.PanelD3)
        Me.Panel_allgemein.Controls.Add(Me.PanelD4)
        Me.Panel_allgemein.Controls.Add(Me.PanelD2)
        Me.Panel_allgemein.Location = New System.Drawing.Point(1197, 166)
        Me.Panel_allgemein.Name = "Panel_allgemein"
        Me.Panel_allgemein.Size = New System.Drawing.Size(449, 669)
        Me.Panel_allgemein.TabIndex = 80
        Me.Panel_allgemein.Visible = False
        '
        'PanelD1
        '
        Me.PanelD1.BackColor = System.Drawing.Color.White
        Me.PanelD1.Controls.Add(Me.Label27)
        Me.PanelD1.Controls.Add(Me.Label14)
        Me.PanelD1.Controls.Add(Me.CheckBox_ExpandPanel5)
        Me.PanelD1.Controls.Add(Me.CheckBox_ExpandPanel4)
        Me.PanelD1.Controls.Add(Me.CheckBox_ExpandPanel3)
        Me.PanelD1.Controls.Add(Me.CheckBox_ExpandPanel1)
        Me.PanelD1.Location = New System.Drawing.Point(0, 0)
        Me.PanelD1.Name = "PanelD1"
        Me.PanelD1.Size = New System.Drawing.Size(387, 197)
        Me.PanelD1.TabIndex = 15
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Gray
        Me.Label27.Location = New System.Drawing.Point(13, 7)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(237, 31)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Dashboard Panels"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(16, 44)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(323, 20)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "Folgende Dashboard-Panels automatisch einblenden:"
        '
        'CheckBox_ExpandPanel5
        '
        Me.CheckBox_ExpandPanel5.AutoSize = True
        Me.CheckBox_ExpandPanel5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_ExpandPanel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_ExpandPanel5.Location = New System.Drawing.Point(19, 150)
        Me.CheckBox_ExpandPanel5.Name = "CheckBox_ExpandPanel5"
        Me.CheckBox_ExpandPanel5.Size = New System.Drawing.Size(152, 17)
        Me.CheckBox_ExpandPanel5.TabIndex = 14
        Me.CheckBox_ExpandPanel5.Text = "Umsatz- und Erlösprognose"
        Me.CheckBox_ExpandPanel5.UseVisualStyleBackColor = True
        '
        'CheckBox_ExpandPanel4
        '
        Me.CheckBox_ExpandPanel4.AutoSize = True
        Me.CheckBox_ExpandPanel4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_ExpandPanel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_ExpandPanel4.Location = New System.Drawing.Point(19, 127)
        Me.CheckBox_ExpandPanel4.Name = "CheckBox_ExpandPanel4"
        Me.CheckBox_ExpandPanel4.Size = New System.Drawing.Size(104, 17)
        Me.CheckBox_ExpandPanel4.TabIndex = 13
        Me.CheckBox_ExpandPanel4.Text = "Aufgabenbereich"
        Me.CheckBox_ExpandPanel4.UseVisualStyleBackColor = True
        '
        'CheckBox_ExpandPanel3
        '
        Me.CheckBox_ExpandPanel3.AutoSize = True
        Me.CheckBox_ExpandPanel3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_ExpandPanel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_ExpandPanel3.Location = New System.Drawing.Point(19, 104)
        Me.CheckBox_ExpandPanel3.Name = "CheckBox_ExpandPanel3"
        Me.CheckBox_ExpandPanel3.Size = New System.Drawing.Size(165, 17)
        Me.CheckBox_ExpandPanel3.TabIndex = 12
        Me.CheckBox_ExpandPanel3.Text = "Information und Unterstützung"
        Me.CheckBox_ExpandPanel3.UseVisualStyleBackColor = True
        '
        'CheckBox_ExpandPanel1
        '
        Me.CheckBox_ExpandPanel1.AutoSize = True
        Me.CheckBox_ExpandPanel1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_ExpandPanel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_ExpandPanel1.Location = New System.Drawing.Point(19, 81)
        Me.CheckBox_ExpandPanel1.Name = "CheckBox_ExpandPanel1"
        Me.CheckBox_ExpandPanel1.Size = New System.Drawing.Size(89, 17)
        Me.CheckBox_ExpandPanel1.TabIndex = 10
        Me.CheckBox_ExpandPanel1.Text = "Neuer Auftrag"
        Me.CheckBox_ExpandPanel1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.CheckBox_PG2anzeigen)
        Me.Panel2.Controls.Add(Me.checkbox_GewichtInPosZeigen)
        Me.Panel2.Controls.Add(Me.CheckBox_ErrorLog)
        Me.Panel2.Controls.Add(Me.Label38)
        Me.Panel2.Location = New System.Drawing.Point(410, 583)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(618, 60)
        Me.Panel2.TabIndex = 26
        '
        'CheckBox_PG2anzeigen
        '
        Me.CheckBox_PG2anzeigen.AutoSize = True
        Me.CheckBox_PG2anzeigen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_PG2anzeigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_PG2anzeigen.Location = New System.Drawing.Point(437, 10)
        Me.CheckBox_PG2anzeigen.Name = "CheckBox_PG2anzeigen"
        Me.CheckBox_PG2anzeigen.Size = New System.Drawing.Size(131, 17)
        Me.CheckBox_PG2anzeigen.TabIndex = 22
        Me.CheckBox_PG2anzeigen.Text = "Preisgruppe2 anzeigen"
        Me.CheckBox_PG2anzeigen.UseVisualStyleBackColor = True
        '
        'checkbox_GewichtInPosZeigen
        '
        Me.checkbox_GewichtInPosZeigen.AutoSize = True
        Me.checkbox_GewichtInPosZeigen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.checkbox_GewichtInPosZeigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.checkbox_GewichtInPosZeigen.Location = New System.Drawing.Point(213, 11)
        Me.checkbox_GewichtInPosZeigen.Name = "checkbox_GewichtInPosZeigen"
        Me.checkbox_GewichtInPosZeigen.Size = New System.Drawing.Size(213, 17)
        Me.checkbox_GewichtInPosZeigen.TabIndex = 21
        Me.checkbox_GewichtInPosZeigen.Text = "Gesamtgewicht unter Auftragspositionen"
        Me.checkbox_GewichtInPosZeigen.UseVisualStyleBackColor = True
        '
        'CheckBox_ErrorLog
        '
        Me.CheckBox_ErrorLog.AutoSize = True
        Me.CheckBox_ErrorLog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_ErrorLog.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_ErrorLog.Location = New System.Drawing.Point(213, 32)
        Me.CheckBox_ErrorLog.Name = "CheckBox_ErrorLog"
        Me.CheckBox_ErrorLog.Size = New System.Drawing.Size(204, 17)
        Me.CheckBox_ErrorLog.TabIndex = 342
        Me.CheckBox_ErrorLog.Text = "Debug Logfile (am Desktop) aktivieren"
        Me.CheckBox_ErrorLog.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Gray
        Me.Label38.Location = New System.Drawing.Point(12, 10)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(134, 31)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "Sonstiges"
        '
        'Panel_StandardwerteAuftrag
        '
        Me.Panel_StandardwerteAuftrag.BackColor = System.Drawing.Color.White
        Me.Panel_StandardwerteAuftrag.Controls.Add(Me.Label191)
        Me.Panel_StandardwerteAuftrag.Controls.Add(Me.PictureBox_GoogleMapsE)
        Me.Panel_StandardwerteAuftrag.Controls.Add(Me.TextBox_GoogleAusgangspunkt)
        Me.Panel_StandardwerteAuftrag.Controls.Add(Me.Label46)
        Me.Panel_StandardwerteAuftrag.Controls.Add(Me.Label44)
        Me.Panel_StandardwerteAuftrag.Controls.Add(Me.Label45)
        Me.Panel_StandardwerteAuftrag.Location = New System.Drawing.Point(410, 452)
        Me.Panel_StandardwerteAuftrag.Name = "Panel_StandardwerteAuftrag"
        Me.Panel_StandardwerteAuftrag.Size = New System.Drawing.Size(618, 109)
        Me.Panel_StandardwerteAuftrag.TabIndex = 25
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label191.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label191.Location = New System.Drawing.Point(543, 20)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(36, 13)
        Me.Label191.TabIndex = 271
        Me.Label191.Text = "Maps:"
        '
        'PictureBox_GoogleMapsE
        '
        Me.PictureBox_GoogleMapsE.Image = My.Resources.Resources.pointsmall
        Me.PictureBox_GoogleMapsE.Location = New System.Drawing.Point(582, 18)
        Me.PictureBox_GoogleMapsE.Name = "PictureBox_GoogleMapsE"
        Me.PictureBox_GoogleMapsE.Size = New System.Drawing.Size(12, 16)
        Me.PictureBox_GoogleMapsE.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_GoogleMapsE.TabIndex = 268
        Me.PictureBox_GoogleMapsE.TabStop = False
        '
        'TextBox_GoogleAusgangspunkt
        '
        Me.TextBox_GoogleAusgangspunkt.Location = New System.Drawing.Point(212, 72)
        Me.TextBox_GoogleAusgangspunkt.Name = "TextBox_GoogleAusgangspunkt"
        Me.TextBox_GoogleAusgangspunkt.Size = New System.Drawing.Size(382, 20)
        Me.TextBox_GoogleAusgangspunkt.TabIndex = 75
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Gray
        Me.Label46.Location = New System.Drawing.Point(16, 75)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(178, 13)
        Me.Label46.TabIndex = 74
        Me.Label46.Text = "Beispiel: 'Strasse Nr, PLZ, Ort, Land'"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Gray
        Me.Label44.Location = New System.Drawing.Point(12, 10)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(258, 31)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "Google Maps Suche"
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Gray
        Me.Label45.Location = New System.Drawing.Point(15, 47)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(542, 20)
        Me.Label45.TabIndex = 15
        Me.Label45.Text = "Geben Sie hier Ihren Ausgangspunkt für die Google Maps Wegsuche an:"
        '
        'PanelD5
        '
        Me.PanelD5.BackColor = System.Drawing.Color.White
        Me.PanelD5.Controls.Add(Me.Label39)
        Me.PanelD5.Controls.Add(Me.CheckBox_KundenAutovorschauNixBeiAuftrag)
        Me.PanelD5.Controls.Add(Me.CheckBox_KundenAutovorschauAuftraege)
        Me.PanelD5.Controls.Add(Me.CheckBox_ArtikelAutovorschau)
        Me.PanelD5.Controls.Add(Me.Label20)
        Me.PanelD5.Controls.Add(Me.Label28)
        Me.PanelD5.Controls.Add(Me.CheckBox_AuftragsAutovorschau)
        Me.PanelD5.Location = New System.Drawing.Point(410, 293)
        Me.PanelD5.Name = "PanelD5"
        Me.PanelD5.Size = New System.Drawing.Size(618, 136)
        Me.PanelD5.TabIndex = 21
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Gray
        Me.Label39.Location = New System.Drawing.Point(320, 94)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(18, 13)
        Me.Label39.TabIndex = 20
        Me.Label39.Text = "∟"
        '
        'CheckBox_KundenAutovorschauNixBeiAuftrag
        '
        Me.CheckBox_KundenAutovorschauNixBeiAuftrag.AutoSize = True
        Me.CheckBox_KundenAutovorschauNixBeiAuftrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_KundenAutovorschauNixBeiAuftrag.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_KundenAutovorschauNixBeiAuftrag.Location = New System.Drawing.Point(341, 94)
        Me.CheckBox_KundenAutovorschauNixBeiAuftrag.Name = "CheckBox_KundenAutovorschauNixBeiAuftrag"
        Me.CheckBox_KundenAutovorschauNixBeiAuftrag.Size = New System.Drawing.Size(176, 17)
        Me.CheckBox_KundenAutovorschauNixBeiAuftrag.TabIndex = 19
        Me.CheckBox_KundenAutovorschauNixBeiAuftrag.Text = "bei offenem Auftrag deaktivieren"
        Me.CheckBox_KundenAutovorschauNixBeiAuftrag.UseVisualStyleBackColor = True
        '
        'CheckBox_KundenAutovorschauAuftraege
        '
        Me.CheckBox_KundenAutovorschauAuftraege.AutoSize = True
        Me.CheckBox_KundenAutovorschauAuftraege.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_KundenAutovorschauAuftraege.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_KundenAutovorschauAuftraege.Location = New System.Drawing.Point(319, 73)
        Me.CheckBox_KundenAutovorschauAuftraege.Name = "CheckBox_KundenAutovorschauAuftraege"
        Me.CheckBox_KundenAutovorschauAuftraege.Size = New System.Drawing.Size(238, 17)
        Me.CheckBox_KundenAutovorschauAuftraege.TabIndex = 18
        Me.CheckBox_KundenAutovorschauAuftraege.Text = "Auftragspositionen in Kundenübersicht zeigen"
        Me.CheckBox_KundenAutovorschauAuftraege.UseVisualStyleBackColor = True
        '
        'CheckBox_ArtikelAutovorschau
        '
        Me.CheckBox_ArtikelAutovorschau.AutoSize = True
        Me.CheckBox_ArtikelAutovorschau.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_ArtikelAutovorschau.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_ArtikelAutovorschau.Location = New System.Drawing.Point(18, 96)
        Me.CheckBox_ArtikelAutovorschau.Name = "CheckBox_ArtikelAutovorschau"
        Me.CheckBox_ArtikelAutovorschau.Size = New System.Drawing.Size(224, 17)
        Me.CheckBox_ArtikelAutovorschau.TabIndex = 16
        Me.CheckBox_ArtikelAutovorschau.Text = "4 Artikelbilder in der Artikelübersicht zeigen"
        Me.CheckBox_ArtikelAutovorschau.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(12, 10)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(188, 31)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Autovorschau "
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Gray
        Me.Label28.Location = New System.Drawing.Point(15, 47)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(579, 20)
        Me.Label28.TabIndex = 15
        Me.Label28.Text = "Beim Klick auf einen Listeneintrag bei Auftrag, Kunde und Artikel und das Verhalt" & _
    "en in der Auftragsbearbeitung"
        '
        'CheckBox_AuftragsAutovorschau
        '
        Me.CheckBox_AuftragsAutovorschau.AutoSize = True
        Me.CheckBox_AuftragsAutovorschau.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_AuftragsAutovorschau.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_AuftragsAutovorschau.Location = New System.Drawing.Point(18, 73)
        Me.CheckBox_AuftragsAutovorschau.Name = "CheckBox_AuftragsAutovorschau"
        Me.CheckBox_AuftragsAutovorschau.Size = New System.Drawing.Size(240, 17)
        Me.CheckBox_AuftragsAutovorschau.TabIndex = 10
        Me.CheckBox_AuftragsAutovorschau.Text = "Auftragspositionen in Auftragsübersicht zeigen"
        Me.CheckBox_AuftragsAutovorschau.UseVisualStyleBackColor = True
        '
        'PanelD3
        '
        Me.PanelD3.BackColor = System.Drawing.Color.White
        Me.PanelD3.Controls.Add(Me.CheckBox_SAWiedervorlagenAnzeigen)
        Me.PanelD3.Controls.Add(Me.CheckBox_SAWiedervorlagen)
        Me.PanelD3.Controls.Add(Me.CheckBox_SADashboardAnzeigen)
        Me.PanelD3.Controls.Add(Me.CheckBox_SAMailboxAnzeigen)
        Me.PanelD3.Controls.Add(Me.CheckBox_SAArtikelAnzeigen)
        Me.PanelD3.Controls.Add(Me.CheckBox_SAKundenAnzeigen)
        Me.PanelD3.Controls.Add(Me.CheckBox_SAAuftraegeAnzeigen)
        Me.PanelD3.Controls.Add(Me.Label21)
        Me.PanelD3.Controls.Add(Me.Label22)
        Me.PanelD3.Controls.Add(Me.CheckBox_SAFirmenuebersicht)
        Me.PanelD3.Controls.Add(Me.CheckBox_SAMailbox)
        Me.PanelD3.Controls.Add(Me.CheckBox_SAArtikel)
        Me.PanelD3.Controls.Add(Me.CheckBox_SAKunden)
        Me.PanelD3.Controls.Add(Me.CheckBox_SAAuftraege)
        Me.PanelD3.Location = New System.Drawing.Point(0, 424)
        Me.PanelD3.Name = "PanelD3"
        Me.PanelD3.Size = New System.Drawing.Size(387, 219)
        Me.PanelD3.TabIndex = 20
        '
        'CheckBox_SAWiedervorlagenAnzeigen
        '
        Me.CheckBox_SAWiedervorlagenAnzeigen.AutoSize = True
        Me.CheckBox_SAWiedervorlagenAnzeigen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_SAWiedervorlagenAnzeigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_SAWiedervorlagenAnzeigen.Location = New System.Drawing.Point(197, 185)
        Me.CheckBox_SAWiedervorlagenAnzeigen.Name = "CheckBox_SAWiedervorlagenAnzeigen"
        Me.CheckBox_SAWiedervorlagenAnzeigen.Size = New System.Drawing.Size(144, 17)
        Me.CheckBox_SAWiedervorlagenAnzeigen.TabIndex = 24
        Me.CheckBox_SAWiedervorlagenAnzeigen.Tag = "5"
        Me.CheckBox_SAWiedervorlagenAnzeigen.Text = "Wiedervorlagen anzeigen"
        Me.CheckBox_SAWiedervorlagenAnzeigen.UseVisualStyleBackColor = True
        '
        'CheckBox_SAWiedervorlagen
        '
        Me.CheckBox_SAWiedervorlagen.AutoSize = True
        Me.CheckBox_SAWiedervorlagen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_SAWiedervorlagen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_SAWiedervorlagen.Location = New System.Drawing.Point(21, 185)
        Me.CheckBox_SAWiedervorlagen.Name = "CheckBox_SAWiedervorlagen"
        Me.CheckBox_SAWiedervorlagen.Size = New System.Drawing.Size(127, 17)
        Me.CheckBox_SAWiedervorlagen.TabIndex = 23
        Me.CheckBox_SAWiedervorlagen.Text = "Wiedervorlagen laden"
        Me.CheckBox_SAWiedervorlagen.UseVisualStyleBackColor = True
        '
        'CheckBox_SADashboardAnzeigen
        '
        Me.CheckBox_SADashboardAnzeigen.AutoSize = True
        Me.CheckBox_SADashboardAnzeigen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_SADashboardAnzeigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_SADashboardAnzeigen.Location = New System.Drawing.Point(197, 68)
        Me.CheckBox_SADashboardAnzeigen.Name = "CheckBox_SADashboardAnzeigen"
        Me.CheckBox_SADashboardAnzeigen.Size = New System.Drawing.Size(121, 17)
        Me.CheckBox_SADashboardAnzeigen.TabIndex = 22
        Me.CheckBox_SADashboardAnzeigen.Tag = "0"
        Me.CheckBox_SADashboardAnzeigen.Text = "Dashboard anzeigen"
        Me.CheckBox_SADashboardAnzeigen.UseVisualStyleBackColor = True
        '
        'CheckBox_SAMailboxAnzeigen
        '
        Me.CheckBox_SAMailboxAnzeigen.AutoSize = True
        Me.CheckBox_SAMailboxAnzeigen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_SAMailboxAnzeigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_SAMailboxAnzeigen.Location = New System.Drawing.Point(197, 161)
        Me.CheckBox_SAMailboxAnzeigen.Name = "CheckBox_SAMailboxAnzeigen"
        Me.CheckBox_SAMailboxAnzeigen.Size = New System.Drawing.Size(105, 17)
        Me.CheckBox_SAMailboxAnzeigen.TabIndex = 20
        Me.CheckBox_SAMailboxAnzeigen.Tag = "4"
        Me.CheckBox_SAMailboxAnzeigen.Text = "Mailbox anzeigen"
        Me.CheckBox_SAMailboxAnzeigen.UseVisualStyleBackColor = True
        '
        'CheckBox_SAArtikelAnzeigen
        '
        Me.CheckBox_SAArtikelAnzeigen.AutoSize = True
        Me.CheckBox_SAArtikelAnzeigen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_SAArtikelAnzeigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_SAArtikelAnzeigen.Location = New System.Drawing.Point(197, 137)
        Me.CheckBox_SAArtikelAnzeigen.Name = "CheckBox_SAArtikelAnzeigen"
        Me.CheckBox_SAArtikelAnzeigen.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox_SAArtikelAnzeigen.TabIndex = 19
        Me.CheckBox_SAArtikelAnzeigen.Tag = "3"
        Me.CheckBox_SAArtikelAnzeigen.Text = "Artikel anzeigen"
        Me.CheckBox_SAArtikelAnzeigen.UseVisualStyleBackColor = True
        '
        'CheckBox_SAKundenAnzeigen
        '
        Me.CheckBox_SAKundenAnzeigen.AutoSize = True
        Me.CheckBox_SAKundenAnzeigen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_SAKundenAnzeigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_SAKundenAnzeigen.Location = New System.Drawing.Point(197, 114)
        Me.CheckBox_SAKundenAnzeigen.Name = "CheckBox_SAKundenAnzeigen"
        Me.CheckBox_SAKundenAnzeigen.Size = New System.Drawing.Size(106, 17)
        Me.CheckBox_SAKundenAnzeigen.TabIndex = 18
        Me.CheckBox_SAKundenAnzeigen.Tag = "2"
        Me.CheckBox_SAKundenAnzeigen.Text = "Kunden anzeigen"
        Me.CheckBox_SAKundenAnzeigen.UseVisualStyleBackColor = True
        '
        'CheckBox_SAAuftraegeAnzeigen
        '
        Me.CheckBox_SAAuftraegeAnzeigen.AutoSize = True
        Me.CheckBox_SAAuftraegeAnzeigen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_SAAuftraegeAnzeigen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_SAAuftraegeAnzeigen.Location = New System.Drawing.Point(197, 91)
        Me.CheckBox_SAAuftraegeAnzeigen.Name = "CheckBox_SAAuftraegeAnzeigen"
        Me.CheckBox_SAAuftraegeAnzeigen.Size = New System.Drawing.Size(109, 17)
        Me.CheckBox_SAAuftraegeAnzeigen.TabIndex = 17
        Me.CheckBox_SAAuftraegeAnzeigen.Tag = "1"
        Me.CheckBox_SAAuftraegeAnzeigen.Text = "Aufträge anzeigen"
        Me.CheckBox_SAAuftraegeAnzeigen.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Gray
        Me.Label21.Location = New System.Drawing.Point(15, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(325, 31)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Dashboard Startaufgaben"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(18, 46)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(343, 20)
        Me.Label22.TabIndex = 15
        Me.Label22.Text = "Folgende Elemente beim Programmstart laden und anzeigen:"
        '
        'CheckBox_SAFirmenuebersicht
        '
        Me.CheckBox_SAFirmenuebersicht.AutoSize = True
        Me.CheckBox_SAFirmenuebersicht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_SAFirmenuebersicht.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_SAFirmenuebersicht.Location = New System.Drawing.Point(21, 161)
        Me.CheckBox_SAFirmenuebersicht.Name = "CheckBox_SAFirmenuebersicht"
        Me.CheckBox_SAFirmenuebersicht.Size = New System.Drawing.Size(151, 17)
        Me.CheckBox_SAFirmenuebersicht.TabIndex = 14
        Me.CheckBox_SAFirmenuebersicht.Text = "Firmenübersicht berechnen"
        Me.CheckBox_SAFirmenuebersicht.UseVisualStyleBackColor = True
        '
        'CheckBox_SAMailbox
        '
        Me.CheckBox_SAMailbox.AutoSize = True
        Me.CheckBox_SAMailbox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_SAMailbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_SAMailbox.Location = New System.Drawing.Point(21, 137)
        Me.CheckBox_SAMailbox.Name = "CheckBox_SAMailbox"
        Me.CheckBox_SAMailbox.Size = New System.Drawing.Size(88, 17)
        Me.CheckBox_SAMailbox.TabIndex = 13
        Me.CheckBox_SAMailbox.Text = "Mailbox laden"
        Me.CheckBox_SAMailbox.UseVisualStyleBackColor = True
        '
        'CheckBox_SAArtikel
        '
        Me.CheckBox_SAArtikel.AutoSize = True
        Me.CheckBox_SAArtikel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_SAArtikel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_SAArtikel.Location = New System.Drawing.Point(21, 114)
        Me.CheckBox_SAArtikel.Name = "CheckBox_SAArtikel"
        Me.CheckBox_SAArtikel.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox_SAArtikel.TabIndex = 12
        Me.CheckBox_SAArtikel.Text = "Artikel laden"
        Me.CheckBox_SAArtikel.UseVisualStyleBackColor = True
        '
        'CheckBox_SAKunden
        '
        Me.CheckBox_SAKunden.AutoSize = True
        Me.CheckBox_SAKunden.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_SAKunden.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_SAKunden.Location = New System.Drawing.Point(21, 91)
        Me.CheckBox_SAKunden.Name = "CheckBox_SAKunden"
        Me.CheckBox_SAKunden.Size = New System.Drawing.Size(89, 17)
        Me.CheckBox_SAKunden.TabIndex = 11
        Me.CheckBox_SAKunden.Text = "Kunden laden"
        Me.CheckBox_SAKunden.UseVisualStyleBackColor = True
        '
        'CheckBox_SAAuftraege
        '
        Me.CheckBox_SAAuftraege.AutoSize = True
        Me.CheckBox_SAAuftraege.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_SAAuftraege.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_SAAuftraege.Location = New System.Drawing.Point(21, 68)
        Me.CheckBox_SAAuftraege.Name = "CheckBox_SAAuftraege"
        Me.CheckBox_SAAuftraege.Size = New System.Drawing.Size(125, 17)
        Me.CheckBox_SAAuftraege.TabIndex = 10
        Me.CheckBox_SAAuftraege.Text = "offene Aufträge laden"
        Me.CheckBox_SAAuftraege.UseVisualStyleBackColor = True
        '
        'PanelD4
        '
        Me.PanelD4.BackColor = System.Drawing.Color.White
        Me.PanelD4.Controls.Add(Me.checkbox_UserNameImmerAngemeldet)
        Me.PanelD4.Controls.Add(Me.btn_NeuUserName)
        Me.PanelD4.Controls.Add(Me.ComboBox_UserRechteConfig)
        Me.PanelD4.Controls.Add(Me.btn_LoescheUserName)
        Me.PanelD4.Controls.Add(Me.Textbox_UserCodeConfig)
        Me.PanelD4.Controls.Add(Me.Label30)
        Me.PanelD4.Controls.Add(Me.Textbox_UserNameConfig)
        Me.PanelD4.Controls.Add(Me.btn_SpeichereUserName)
        Me.PanelD4.Controls.Add(Me.Label26)
        Me.PanelD4.Controls.Add(Me.Label25)
        Me.PanelD4.Controls.Add(Me.Panel_rundumBenutzer)
        Me.PanelD4.Controls.Add(Me.Label23)
        Me.PanelD4.Controls.Add(Me.Label24)
        Me.PanelD4.Controls.Add(Me.CheckBox_AnmeldungErforderlich)
        Me.PanelD4.Location = New System.Drawing.Point(410, 0)
        Me.PanelD4.Name = "PanelD4"
        Me.PanelD4.Size = New System.Drawing.Size(618, 270)
        Me.PanelD4.TabIndex = 19
        '
        'checkbox_UserNameImmerAngemeldet
        '
        Me.checkbox_UserNameImmerAngemeldet.AutoSize = True
        Me.checkbox_UserNameImmerAngemeldet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.checkbox_UserNameImmerAngemeldet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.checkbox_UserNameImmerAngemeldet.Location = New System.Drawing.Point(313, 243)
        Me.checkbox_UserNameImmerAngemeldet.Name = "checkbox_UserNameImmerAngemeldet"
        Me.checkbox_UserNameImmerAngemeldet.Size = New System.Drawing.Size(216, 17)
        Me.checkbox_UserNameImmerAngemeldet.TabIndex = 80
        Me.checkbox_UserNameImmerAngemeldet.Text = "* Standardbenutzer auf diesem Computer"
        Me.checkbox_UserNameImmerAngemeldet.UseVisualStyleBackColor = True
        Me.checkbox_UserNameImmerAngemeldet.Visible = False
        '
        'btn_NeuUserName
        '
        Me.btn_NeuUserName.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_NeuUserName.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_NeuUserName.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_NeuUserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_NeuUserName.ForeColor = System.Drawing.Color.White
        Me.btn_NeuUserName.Location = New System.Drawing.Point(429, 207)
        Me.btn_NeuUserName.Name = "btn_NeuUserName"
        Me.btn_NeuUserName.Size = New System.Drawing.Size(43, 26)
        Me.btn_NeuUserName.TabIndex = 79
        Me.btn_NeuUserName.Text = "neu"
        Me.btn_NeuUserName.UseVisualStyleBackColor = False
        '
        'ComboBox_UserRechteConfig
        '
        Me.ComboBox_UserRechteConfig.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_UserRechteConfig.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_UserRechteConfig.FormattingEnabled = True
        Me.ComboBox_UserRechteConfig.Items.AddRange(New Object() {"Manager", "Sales Assistent"})
        Me.ComboBox_UserRechteConfig.Location = New System.Drawing.Point(313, 211)
        Me.ComboBox_UserRechteConfig.Name = "ComboBox_UserRechteConfig"
        Me.ComboBox_UserRechteConfig.Size = New System.Drawing.Size(103, 21)
        Me.ComboBox_UserRechteConfig.TabIndex = 61
        Me.ComboBox_UserRechteConfig.Text = "Sales Assistent"
        '
        'btn_LoescheUserName
        '
        Me.btn_LoescheUserName.BackColor = System.Drawing.Color.White
        Me.btn_LoescheUserName.Enabled = False
        Me.btn_LoescheUserName.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_LoescheUserName.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_LoescheUserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_LoescheUserName.ForeColor = System.Drawing.Color.OrangeRed
        Me.btn_LoescheUserName.Image = My.Resources.Resources.abbruch
        Me.btn_LoescheUserName.Location = New System.Drawing.Point(562, 207)
        Me.btn_LoescheUserName.Name = "btn_LoescheUserName"
        Me.btn_LoescheUserName.Size = New System.Drawing.Size(32, 26)
        Me.btn_LoescheUserName.TabIndex = 77
        Me.btn_LoescheUserName.UseVisualStyleBackColor = False
        '
        'Textbox_UserCodeConfig
        '
        Me.Textbox_UserCodeConfig.Location = New System.Drawing.Point(210, 212)
        Me.Textbox_UserCodeConfig.Name = "Textbox_UserCodeConfig"
        Me.Textbox_UserCodeConfig.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Textbox_UserCodeConfig.Size = New System.Drawing.Size(97, 20)
        Me.Textbox_UserCodeConfig.TabIndex = 75
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Gray
        Me.Label30.Location = New System.Drawing.Point(208, 196)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(75, 13)
        Me.Label30.TabIndex = 74
        Me.Label30.Text = "Anmeldecode:"
        '
        'Textbox_UserNameConfig
        '
        Me.Textbox_UserNameConfig.Location = New System.Drawing.Point(18, 212)
        Me.Textbox_UserNameConfig.Name = "Textbox_UserNameConfig"
        Me.Textbox_UserNameConfig.Size = New System.Drawing.Size(182, 20)
        Me.Textbox_UserNameConfig.TabIndex = 73
        '
        'btn_SpeichereUserName
        '
        Me.btn_SpeichereUserName.BackColor = System.Drawing.Color.White
        Me.btn_SpeichereUserName.Enabled = False
        Me.btn_SpeichereUserName.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SpeichereUserName.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_SpeichereUserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SpeichereUserName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SpeichereUserName.Location = New System.Drawing.Point(478, 207)
        Me.btn_SpeichereUserName.Name = "btn_SpeichereUserName"
        Me.btn_SpeichereUserName.Size = New System.Drawing.Size(79, 26)
        Me.btn_SpeichereUserName.TabIndex = 65
        Me.btn_SpeichereUserName.Text = "speichern"
        Me.btn_SpeichereUserName.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Gray
        Me.Label26.Location = New System.Drawing.Point(16, 196)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(38, 13)
        Me.Label26.TabIndex = 62
        Me.Label26.Text = "Name:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Gray
        Me.Label25.Location = New System.Drawing.Point(315, 195)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(73, 13)
        Me.Label25.TabIndex = 60
        Me.Label25.Text = "Berechtigung:"
        '
        'Panel_rundumBenutzer
        '
        Me.Panel_rundumBenutzer.BackColor = System.Drawing.Color.White
        Me.Panel_rundumBenutzer.Controls.Add(Me.ListView_Benutzer)
        Me.Panel_rundumBenutzer.Location = New System.Drawing.Point(18, 72)
        Me.Panel_rundumBenutzer.Name = "Panel_rundumBenutzer"
        Me.Panel_rundumBenutzer.Size = New System.Drawing.Size(576, 113)
        Me.Panel_rundumBenutzer.TabIndex = 59
        '
        'ListView_Benutzer
        '
        Me.ListView_Benutzer.BackColor = System.Drawing.Color.White
        Me.ListView_Benutzer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_Benutzer.FullRowSelect = True
        Me.ListView_Benutzer.GridLines = True
        Me.ListView_Benutzer.HideSelection = False
        Me.ListView_Benutzer.Location = New System.Drawing.Point(26, 21)
        Me.ListView_Benutzer.Name = "ListView_Benutzer"
        Me.ListView_Benutzer.ShowItemToolTips = True
        Me.ListView_Benutzer.Size = New System.Drawing.Size(244, 51)
        Me.ListView_Benutzer.TabIndex = 35
        Me.ListView_Benutzer.TabStop = False
        Me.ListView_Benutzer.UseCompatibleStateImageBehavior = False
        Me.ListView_Benutzer.View = System.Windows.Forms.View.Details
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Gray
        Me.Label23.Location = New System.Drawing.Point(12, 9)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(269, 31)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Benutzer und Rechte"
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Gray
        Me.Label24.Location = New System.Drawing.Point(15, 46)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(358, 20)
        Me.Label24.TabIndex = 15
        Me.Label24.Text = "Erstellen Sie Benutzer mit unterschiedlichen Rechten"
        '
        'CheckBox_AnmeldungErforderlich
        '
        Me.CheckBox_AnmeldungErforderlich.AutoSize = True
        Me.CheckBox_AnmeldungErforderlich.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_AnmeldungErforderlich.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_AnmeldungErforderlich.Location = New System.Drawing.Point(19, 240)
        Me.CheckBox_AnmeldungErforderlich.Name = "CheckBox_AnmeldungErforderlich"
        Me.CheckBox_AnmeldungErforderlich.Size = New System.Drawing.Size(218, 17)
        Me.CheckBox_AnmeldungErforderlich.TabIndex = 10
        Me.CheckBox_AnmeldungErforderlich.Text = "Anmeldung bei Programmstart erforderlich"
        Me.CheckBox_AnmeldungErforderlich.UseVisualStyleBackColor = True
        '
        'PanelD2
        '
        Me.PanelD2.BackColor = System.Drawing.Color.White
        Me.PanelD2.Controls.Add(Me.CheckBox_SucheWiedervorlage)
        Me.PanelD2.Controls.Add(Me.PictureBox4)
        Me.PanelD2.Controls.Add(Me.PictureBox3)
        Me.PanelD2.Controls.Add(Me.PictureBox1)
        Me.PanelD2.Controls.Add(Me.Label18)
        Me.PanelD2.Controls.Add(Me.Label19)
        Me.PanelD2.Controls.Add(Me.CheckBox_SucheMailbox)
        Me.PanelD2.Controls.Add(Me.CheckBox_SucheArtikel)
        Me.PanelD2.Controls.Add(Me.CheckBox_SucheKunden)
        Me.PanelD2.Controls.Add(Me.CheckBox_SucheAuftraege)
        Me.PanelD2.Controls.Add(Me.Label29)
        Me.PanelD2.Location = New System.Drawing.Point(0, 216)
        Me.PanelD2.Name = "PanelD2"
        Me.PanelD2.Size = New System.Drawing.Size(387, 187)
        Me.PanelD2.TabIndex = 16
        '
        'CheckBox_SucheWiedervorlage
        '
        Me.CheckBox_SucheWiedervorlage.AutoSize = True
        Me.CheckBox_SucheWiedervorlage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_SucheWiedervorlage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_SucheWiedervorlage.Location = New System.Drawing.Point(280, 79)
        Me.CheckBox_SucheWiedervorlage.Name = "CheckBox_SucheWiedervorlage"
        Me.CheckBox_SucheWiedervorlage.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox_SucheWiedervorlage.TabIndex = 69
        Me.CheckBox_SucheWiedervorlage.Text = "Wiedervorlagen"
        Me.CheckBox_SucheWiedervorlage.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.button_gruen_3Plus
        Me.PictureBox4.Location = New System.Drawing.Point(321, 147)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(26, 15)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 18
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.button_gruen_2
        Me.PictureBox3.Location = New System.Drawing.Point(289, 147)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(26, 15)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 17
        Me.PictureBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.button_gruen_1
        Me.PictureBox1.Location = New System.Drawing.Point(257, 147)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(26, 15)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Gray
        Me.Label18.Location = New System.Drawing.Point(15, 10)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(231, 31)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Dashboard Suche"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Gray
        Me.Label19.Location = New System.Drawing.Point(18, 47)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(357, 20)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "Bei der Dashboard-Volltextsuche folgende Elemente einbeziehen:"
        '
        'CheckBox_SucheMailbox
        '
        Me.CheckBox_SucheMailbox.AutoSize = True
        Me.CheckBox_SucheMailbox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_SucheMailbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_SucheMailbox.Location = New System.Drawing.Point(214, 79)
        Me.CheckBox_SucheMailbox.Name = "CheckBox_SucheMailbox"
        Me.CheckBox_SucheMailbox.Size = New System.Drawing.Size(59, 17)
        Me.CheckBox_SucheMailbox.TabIndex = 13
        Me.CheckBox_SucheMailbox.Text = "Mailbox"
        Me.CheckBox_SucheMailbox.UseVisualStyleBackColor = True
        '
        'CheckBox_SucheArtikel
        '
        Me.CheckBox_SucheArtikel.AutoSize = True
        Me.CheckBox_SucheArtikel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_SucheArtikel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_SucheArtikel.Location = New System.Drawing.Point(153, 79)
        Me.CheckBox_SucheArtikel.Name = "CheckBox_SucheArtikel"
        Me.CheckBox_SucheArtikel.Size = New System.Drawing.Size(52, 17)
        Me.CheckBox_SucheArtikel.TabIndex = 12
        Me.CheckBox_SucheArtikel.Text = "Artikel"
        Me.CheckBox_SucheArtikel.UseVisualStyleBackColor = True
        '
        'CheckBox_SucheKunden
        '
        Me.CheckBox_SucheKunden.AutoSize = True
        Me.CheckBox_SucheKunden.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_SucheKunden.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_SucheKunden.Location = New System.Drawing.Point(88, 79)
        Me.CheckBox_SucheKunden.Name = "CheckBox_SucheKunden"
        Me.CheckBox_SucheKunden.Size = New System.Drawing.Size(60, 17)
        Me.CheckBox_SucheKunden.TabIndex = 11
        Me.CheckBox_SucheKunden.Text = "Kunden"
        Me.CheckBox_SucheKunden.UseVisualStyleBackColor = True
        '
        'CheckBox_SucheAuftraege
        '
        Me.CheckBox_SucheAuftraege.AutoSize = True
        Me.CheckBox_SucheAuftraege.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_SucheAuftraege.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_SucheAuftraege.Location = New System.Drawing.Point(21, 79)
        Me.CheckBox_SucheAuftraege.Name = "CheckBox_SucheAuftraege"
        Me.CheckBox_SucheAuftraege.Size = New System.Drawing.Size(63, 17)
        Me.CheckBox_SucheAuftraege.TabIndex = 10
        Me.CheckBox_SucheAuftraege.Text = "Aufträge"
        Me.CheckBox_SucheAuftraege.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Gray
        Me.Label29.Location = New System.Drawing.Point(18, 121)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(343, 29)
        Me.Label29.TabIndex = 19
        Me.Label29.Text = "Die Anzahl der Suchergebnisse werden mit den Symbolen 1, 2 und 3 oder mehr angezei" & _
    "gt."
        '
        'Panel_Netzwerkspeedtest
        '
        Me.Panel_Netzwerkspeedtest.BackColor = System.Drawing.Color.White
        Me.Panel_Netzwerkspeedtest.Controls.Add(Me.lbl_Messergebnis)
        Me.Panel_Netzwerkspeedtest.Controls.Add(Me.lbl_MessergebnisMS)
        Me.Panel_Netzwerkspeedtest.Controls.Add(Me.Panel_Messergebnis)
        Me.Panel_Netzwerkspeedtest.Controls.Add(Me.Panel18)
        Me.Panel_Netzwerkspeedtest.Controls.Add(Me.Panel16)
        Me.Panel_Netzwerkspeedtest.Controls.Add(Me.Panel15)
        Me.Panel_Netzwerkspeedtest.Controls.Add(Me.Label141)
        Me.Panel_Netzwerkspeedtest.Controls.Add(Me.Label140)
        Me.Panel_Netzwerkspeedtest.Controls.Add(Me.Label139)
        Me.Panel_Netzwerkspeedtest.Controls.Add(Me.Label137)
        Me.Panel_Netzwerkspeedtest.Controls.Add(Me.Panel20)
        Me.Panel_Netzwerkspeedtest.Controls.Add(Me.Label136)
        Me.Panel_Netzwerkspeedtest.Controls.Add(Me.Label135)
        Me.Panel_Netzwerkspeedtest.Controls.Add(Me.Panel19)
        Me.Panel_Netzwerkspeedtest.Controls.Add(Me.Panel10)
        Me.Panel_Netzwerkspeedtest.Controls.Add(Me.Panel7)
        Me.Panel_Netzwerkspeedtest.Controls.Add(Me.ProgressBar_Speedtest)
        Me.Panel_Netzwerkspeedtest.Controls.Add(Me.btn_Speedtest)
        Me.Panel_Netzwerkspeedtest.Controls.Add(Me.Label36)
        Me.Panel_Netzwerkspeedtest.Controls.Add(Me.Label37)
        Me.Panel_Netzwerkspeedtest.Controls.Add(Me.Label96)
        Me.Panel_Netzwerkspeedtest.Location = New System.Drawing.Point(671, 165)
        Me.Panel_Netzwerkspeedtest.Name = "Panel_Netzwerkspeedtest"
        Me.Panel_Netzwerkspeedtest.Size = New System.Drawing.Size(355, 304)
        Me.Panel_Netzwerkspeedtest.TabIndex = 22
        '
        'lbl_Messergebnis
        '
        Me.lbl_Messergebnis.AutoSize = True
        Me.lbl_Messergebnis.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Messergebnis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Messergebnis.Location = New System.Drawing.Point(179, 268)
        Me.lbl_Messergebnis.Name = "lbl_Messergebnis"
        Me.lbl_Messergebnis.Size = New System.Drawing.Size(70, 13)
        Me.lbl_Messergebnis.TabIndex = 0
        Me.lbl_Messergebnis.Text = "Ihr System:"
        Me.lbl_Messergebnis.Visible = False
        '
        'lbl_MessergebnisMS
        '
        Me.lbl_MessergebnisMS.AutoSize = True
        Me.lbl_MessergebnisMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MessergebnisMS.Location = New System.Drawing.Point(141, 268)
        Me.lbl_MessergebnisMS.Name = "lbl_MessergebnisMS"
        Me.lbl_MessergebnisMS.Size = New System.Drawing.Size(33, 13)
        Me.lbl_MessergebnisMS.TabIndex = 303
        Me.lbl_MessergebnisMS.Text = "? ms"
        Me.lbl_MessergebnisMS.Visible = False
        '
        'Panel_Messergebnis
        '
        Me.Panel_Messergebnis.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel_Messergebnis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Messergebnis.Location = New System.Drawing.Point(19, 264)
        Me.Panel_Messergebnis.Name = "Panel_Messergebnis"
        Me.Panel_Messergebnis.Size = New System.Drawing.Size(314, 21)
        Me.Panel_Messergebnis.TabIndex = 294
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.Red
        Me.Panel18.Controls.Add(Me.Label138)
        Me.Panel18.Controls.Add(Me.Label134)
        Me.Panel18.ForeColor = System.Drawing.Color.White
        Me.Panel18.Location = New System.Drawing.Point(19, 240)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(314, 21)
        Me.Panel18.TabIndex = 295
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.ForeColor = System.Drawing.Color.White
        Me.Label138.Location = New System.Drawing.Point(291, 4)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(18, 13)
        Me.Label138.TabIndex = 2
        Me.Label138.Text = "→"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.ForeColor = System.Drawing.Color.White
        Me.Label134.Location = New System.Drawing.Point(3, 4)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(156, 13)
        Me.Label134.TabIndex = 0
    End Sub
End Class
