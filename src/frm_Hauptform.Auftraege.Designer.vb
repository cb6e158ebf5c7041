Partial Class frm_Hauptform
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Hauptform))
        Me.ListView_Panel4Aufgaben.View = System.Windows.Forms.View.Details
        Me.btn_panel4AufgabeStarten.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_panel4AufgabeStarten.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_panel4AufgabeStarten.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_panel4AufgabeStarten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_panel4AufgabeStarten.ForeColor = System.Drawing.Color.White
        Me.btn_panel4AufgabeStarten.Location = New System.Drawing.Point(541, 43)
        Me.btn_panel4AufgabeStarten.Name = "btn_panel4AufgabeStarten"
        Me.btn_panel4AufgabeStarten.Size = New System.Drawing.Size(163, 25)
        Me.btn_panel4AufgabeStarten.TabIndex = 31
        Me.btn_panel4AufgabeStarten.TabStop = False
        Me.btn_panel4AufgabeStarten.Text = "neue Wiedervorlage"
        Me.ToolTip1.SetToolTip(Me.btn_panel4AufgabeStarten, "neue Wiedervorlage erstellen")
        Me.btn_panel4AufgabeStarten.UseVisualStyleBackColor = False
        '
        'lbl_Panel4Untertitel
        '
        Me.lbl_Panel4Untertitel.AutoSize = True
        Me.lbl_Panel4Untertitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Panel4Untertitel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Panel4Untertitel.Location = New System.Drawing.Point(20, 50)
        Me.lbl_Panel4Untertitel.Name = "lbl_Panel4Untertitel"
        Me.lbl_Panel4Untertitel.Size = New System.Drawing.Size(401, 13)
        Me.lbl_Panel4Untertitel.TabIndex = 37
        Me.lbl_Panel4Untertitel.Text = "Erinnerung für Wiedervorlagen und Aufgaben sowie systemweite Wartungshinweise"
        '
        'lbl_Panel4Titel
        '
        Me.lbl_Panel4Titel.AutoSize = True
        Me.lbl_Panel4Titel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Panel4Titel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Panel4Titel.Location = New System.Drawing.Point(16, 14)
        Me.lbl_Panel4Titel.Name = "lbl_Panel4Titel"
        Me.lbl_Panel4Titel.Size = New System.Drawing.Size(431, 31)
        Me.lbl_Panel4Titel.TabIndex = 36
        Me.lbl_Panel4Titel.Text = "Aufgabenbereich - Wiedervorlagen"
        '
        'lbl_OpenClosePanel4
        '
        Me.lbl_OpenClosePanel4.ForeColor = System.Drawing.Color.Gray
        Me.lbl_OpenClosePanel4.Location = New System.Drawing.Point(640, 18)
        Me.lbl_OpenClosePanel4.Name = "lbl_OpenClosePanel4"
        Me.lbl_OpenClosePanel4.Size = New System.Drawing.Size(25, 25)
        Me.lbl_OpenClosePanel4.TabIndex = 25
        Me.lbl_OpenClosePanel4.Text = "▲"
        Me.lbl_OpenClosePanel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lbl_OpenClosePanel4, "Panel auf- oder zuklappen")
        '
        'btn_Auftrag
        '
        Me.btn_Auftrag.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_Auftrag.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_Auftrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Auftrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Auftrag.ForeColor = System.Drawing.Color.Gray
        Me.btn_Auftrag.Location = New System.Drawing.Point(0, 162)
        Me.btn_Auftrag.Name = "btn_Auftrag"
        Me.btn_Auftrag.Size = New System.Drawing.Size(197, 49)
        Me.btn_Auftrag.TabIndex = 2
        Me.btn_Auftrag.Text = "   AUFTRÄGE"
        Me.btn_Auftrag.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Auftrag.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.btn_Auftrag, "alle Aufträge anzeigen")
        Me.btn_Auftrag.UseVisualStyleBackColor = False
        '
        'Panel_Auftrag
        '
        Me.Panel_Auftrag.BackColor = System.Drawing.Color.White
        Me.Panel_Auftrag.Controls.Add(Me.btn_archivieren)
        Me.Panel_Auftrag.Controls.Add(Me.btn_ZeigeAufragsPos)
        Me.Panel_Auftrag.Controls.Add(Me.btn_neuerauftrag)
        Me.Panel_Auftrag.Controls.Add(Me.Panel_rundumAuftragPositionenVorschau)
        Me.Panel_Auftrag.Controls.Add(Me.Panel_rundUmAuftragsListview)
        Me.Panel_Auftrag.Controls.Add(Me.btn_instantlieferschein)
        Me.Panel_Auftrag.Controls.Add(Me.btn_AuftragDrucken)
        Me.Panel_Auftrag.Controls.Add(Me.btn_auftragbearbeiten)
        Me.Panel_Auftrag.Controls.Add(Me.Panel_AuftragSortierungen)
        Me.Panel_Auftrag.Controls.Add(Me.btn_offeneauftraege)
        Me.Panel_Auftrag.Controls.Add(Me.btn_alleauftraege)
        Me.Panel_Auftrag.Controls.Add(Me.Panel_AdresseVomAuftrag)
        Me.Panel_Auftrag.Controls.Add(Me.lbl_Auftragtitel)
        Me.Panel_Auftrag.Location = New System.Drawing.Point(1649, 230)
        Me.Panel_Auftrag.Name = "Panel_Auftrag"
        Me.Panel_Auftrag.Size = New System.Drawing.Size(322, 392)
        Me.Panel_Auftrag.TabIndex = 9
        Me.Panel_Auftrag.Visible = False
        '
        'btn_archivieren
        '
        Me.btn_archivieren.BackColor = System.Drawing.Color.OrangeRed
        Me.btn_archivieren.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_archivieren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_archivieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_archivieren.ForeColor = System.Drawing.Color.White
        Me.btn_archivieren.Location = New System.Drawing.Point(552, 221)
        Me.btn_archivieren.Name = "btn_archivieren"
        Me.btn_archivieren.Size = New System.Drawing.Size(116, 26)
        Me.btn_archivieren.TabIndex = 60
        Me.btn_archivieren.TabStop = False
        Me.btn_archivieren.Text = "Status ändern"
        Me.ToolTip1.SetToolTip(Me.btn_archivieren, "Rechnung als bezahlt markieren, Aufträge archivieren.")
        Me.btn_archivieren.UseVisualStyleBackColor = False
        '
        'btn_ZeigeAufragsPos
        '
        Me.btn_ZeigeAufragsPos.BackColor = System.Drawing.Color.White
        Me.btn_ZeigeAufragsPos.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ZeigeAufragsPos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_ZeigeAufragsPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ZeigeAufragsPos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ZeigeAufragsPos.Image = My.Resources.Resources.emailabrufen
        Me.btn_ZeigeAufragsPos.Location = New System.Drawing.Point(673, 221)
        Me.btn_ZeigeAufragsPos.Name = "btn_ZeigeAufragsPos"
        Me.btn_ZeigeAufragsPos.Size = New System.Drawing.Size(27, 26)
        Me.btn_ZeigeAufragsPos.TabIndex = 59
        Me.btn_ZeigeAufragsPos.TabStop = False
        Me.btn_ZeigeAufragsPos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ZeigeAufragsPos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_ZeigeAufragsPos.UseVisualStyleBackColor = False
        '
        'btn_neuerauftrag
        '
        Me.btn_neuerauftrag.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_neuerauftrag.ContextMenuStrip = Me.ContextMenuStripNeuerAuftrag
        Me.btn_neuerauftrag.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_neuerauftrag.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_neuerauftrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_neuerauftrag.ForeColor = System.Drawing.Color.White
        Me.btn_neuerauftrag.Location = New System.Drawing.Point(22, 221)
        Me.btn_neuerauftrag.Name = "btn_neuerauftrag"
        Me.btn_neuerauftrag.Size = New System.Drawing.Size(104, 26)
        Me.btn_neuerauftrag.TabIndex = 58
        Me.btn_neuerauftrag.TabStop = False
        Me.btn_neuerauftrag.Text = "neuer Auftrag"
        Me.ToolTip1.SetToolTip(Me.btn_neuerauftrag, "neue Rechnung erstellen (Auftragsart im Auftrag änderbar)")
        Me.btn_neuerauftrag.UseVisualStyleBackColor = False
        '
        'ContextMenuStripNeuerAuftrag
        '
        Me.ContextMenuStripNeuerAuftrag.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem20, Me.RechnungToolStripMenuItem, Me.LieferscheinToolStripMenuItem, Me.LieferscheinToolStripMenuItem1, Me.GutschriftToolStripMenuItem, Me.BestellungToolStripMenuItem, Me.ReparaturToolStripMenuItem})
        Me.ContextMenuStripNeuerAuftrag.Name = "ContextMenuStripNeuerAuftrag"
        Me.ContextMenuStripNeuerAuftrag.Size = New System.Drawing.Size(183, 158)
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(182, 22)
        Me.ToolStripMenuItem20.Text = "Angebot"
        '
        'RechnungToolStripMenuItem
        '
        Me.RechnungToolStripMenuItem.Name = "RechnungToolStripMenuItem"
        Me.RechnungToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.RechnungToolStripMenuItem.Text = "Rechnung"
        '
        'LieferscheinToolStripMenuItem
        '
        Me.LieferscheinToolStripMenuItem.Name = "LieferscheinToolStripMenuItem"
        Me.LieferscheinToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.LieferscheinToolStripMenuItem.Text = "Auftragsbestätigung"
        '
        'LieferscheinToolStripMenuItem1
        '
        Me.LieferscheinToolStripMenuItem1.Name = "LieferscheinToolStripMenuItem1"
        Me.LieferscheinToolStripMenuItem1.Size = New System.Drawing.Size(182, 22)
        Me.LieferscheinToolStripMenuItem1.Text = "Lieferschein"
        '
        'GutschriftToolStripMenuItem
        '
        Me.GutschriftToolStripMenuItem.Name = "GutschriftToolStripMenuItem"
        Me.GutschriftToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.GutschriftToolStripMenuItem.Text = "Gutschrift"
        '
        'BestellungToolStripMenuItem
        '
        Me.BestellungToolStripMenuItem.Name = "BestellungToolStripMenuItem"
        Me.BestellungToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.BestellungToolStripMenuItem.Text = "Bestellung"
        '
        'ReparaturToolStripMenuItem
        '
        Me.ReparaturToolStripMenuItem.Name = "ReparaturToolStripMenuItem"
        Me.ReparaturToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.ReparaturToolStripMenuItem.Text = "Reparatur"
        '
        'Panel_rundumAuftragPositionenVorschau
        '
        Me.Panel_rundumAuftragPositionenVorschau.BackColor = System.Drawing.Color.White
        Me.Panel_rundumAuftragPositionenVorschau.Controls.Add(Me.ListView_AuftragsPositionen)
        Me.Panel_rundumAuftragPositionenVorschau.Location = New System.Drawing.Point(294, 259)
        Me.Panel_rundumAuftragPositionenVorschau.Name = "Panel_rundumAuftragPositionenVorschau"
        Me.Panel_rundumAuftragPositionenVorschau.Size = New System.Drawing.Size(683, 99)
        Me.Panel_rundumAuftragPositionenVorschau.TabIndex = 57
        '
        'ListView_AuftragsPositionen
        '
        Me.ListView_AuftragsPositionen.BackColor = System.Drawing.Color.White
        Me.ListView_AuftragsPositionen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_AuftragsPositionen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_AuftragsPositionen.FullRowSelect = True
        Me.ListView_AuftragsPositionen.GridLines = True
        Me.ListView_AuftragsPositionen.HideSelection = False
        Me.ListView_AuftragsPositionen.Location = New System.Drawing.Point(60, 14)
        Me.ListView_AuftragsPositionen.Name = "ListView_AuftragsPositionen"
        Me.ListView_AuftragsPositionen.ShowItemToolTips = True
        Me.ListView_AuftragsPositionen.Size = New System.Drawing.Size(269, 76)
        Me.ListView_AuftragsPositionen.TabIndex = 35
        Me.ListView_AuftragsPositionen.TabStop = False
        Me.ListView_AuftragsPositionen.UseCompatibleStateImageBehavior = False
        Me.ListView_AuftragsPositionen.View = System.Windows.Forms.View.Details
        '
        'Panel_rundUmAuftragsListview
        '
        Me.Panel_rundUmAuftragsListview.BackColor = System.Drawing.Color.White
        Me.Panel_rundUmAuftragsListview.ContextMenuStrip = Me.ContextMenuAuftraege
        Me.Panel_rundUmAuftragsListview.Controls.Add(Me.listview_Auftraege)
        Me.Panel_rundUmAuftragsListview.Location = New System.Drawing.Point(22, 95)
        Me.Panel_rundUmAuftragsListview.Name = "Panel_rundUmAuftragsListview"
        Me.Panel_rundUmAuftragsListview.Size = New System.Drawing.Size(955, 110)
        Me.Panel_rundUmAuftragsListview.TabIndex = 56
        '
        'ContextMenuAuftraege
        '
        Me.ContextMenuAuftraege.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenueAuftragNeu, Me.MenueAuftragAnzeigen, Me.MenueAuftragBearbeiten, Me.MenueAuftragDrucken, Me.MenueAuftragMailen, Me.MenueAuftragInstantLieferschein, Me.ToolStripSeparator1, Me.MenueAuftragWeiterfuehren, Me.MenueAuftragDuplizieren, Me.ToolStripMenuItem3, Me.ToolStripSeparator3, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.NewsletterVersandToolStripMenuItem, Me.ToolStripSeparator2, Me.MenueAuftragStatus})
        Me.ContextMenuAuftraege.Name = "ContextMenuAuftraege"
        Me.ContextMenuAuftraege.Size = New System.Drawing.Size(320, 308)
        '
        'MenueAuftragNeu
        '
        Me.MenueAuftragNeu.Name = "MenueAuftragNeu"
        Me.MenueAuftragNeu.Size = New System.Drawing.Size(319, 22)
        Me.MenueAuftragNeu.Text = "Neuer Auftrag ..."
        '
        'MenueAuftragAnzeigen
        '
        Me.MenueAuftragAnzeigen.Name = "MenueAuftragAnzeigen"
        Me.MenueAuftragAnzeigen.Size = New System.Drawing.Size(319, 22)
        Me.MenueAuftragAnzeigen.Text = "Auftrag Anzeigen (Druckvorschau)"
        '
        'MenueAuftragBearbeiten
        '
        Me.MenueAuftragBearbeiten.Name = "MenueAuftragBearbeiten"
        Me.MenueAuftragBearbeiten.Size = New System.Drawing.Size(319, 22)
        Me.MenueAuftragBearbeiten.Text = "Auftrag bearbeiten ..."
        '
        'MenueAuftragDrucken
        '
        Me.MenueAuftragDrucken.Name = "MenueAuftragDrucken"
        Me.MenueAuftragDrucken.Size = New System.Drawing.Size(319, 22)
        Me.MenueAuftragDrucken.Text = "Auftrag drucken ..."
        '
        'MenueAuftragMailen
        '
        Me.MenueAuftragMailen.Name = "MenueAuftragMailen"
        Me.MenueAuftragMailen.Size = New System.Drawing.Size(319, 22)
        Me.MenueAuftragMailen.Text = "Auftrag per Email versenden ..."
        '
        'MenueAuftragInstantLieferschein
        '
        Me.MenueAuftragInstantLieferschein.Name = "MenueAuftragInstantLieferschein"
        Me.MenueAuftragInstantLieferschein.Size = New System.Drawing.Size(319, 22)
        Me.MenueAuftragInstantLieferschein.Text = "Instant Lieferschein (Druckvorschau)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(316, 6)
        '
        'MenueAuftragWeiterfuehren
        '
        Me.MenueAuftragWeiterfuehren.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5, Me.InRechnungToolStripMenuItem, Me.InLieferscheinToolStripMenuItem, Me.InGutschriftToolStripMenuItem, Me.InAuftragsbestätigungToolStripMenuItem})
        Me.MenueAuftragWeiterfuehren.Name = "MenueAuftragWeiterfuehren"
        Me.MenueAuftragWeiterfuehren.Size = New System.Drawing.Size(319, 22)
        Me.MenueAuftragWeiterfuehren.Text = "Auftrag weiterführen"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(195, 22)
        Me.ToolStripMenuItem5.Text = "in Angebot"
        '
        'InRechnungToolStripMenuItem
        '
        Me.InRechnungToolStripMenuItem.Name = "InRechnungToolStripMenuItem"
        Me.InRechnungToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.InRechnungToolStripMenuItem.Text = "in Rechnung"
        '
        'InLieferscheinToolStripMenuItem
        '
        Me.InLieferscheinToolStripMenuItem.Name = "InLieferscheinToolStripMenuItem"
        Me.InLieferscheinToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.InLieferscheinToolStripMenuItem.Text = "in Lieferschein"
        '
        'InGutschriftToolStripMenuItem
        '
        Me.InGutschriftToolStripMenuItem.Name = "InGutschriftToolStripMenuItem"
        Me.InGutschriftToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.InGutschriftToolStripMenuItem.Text = "in Gutschrift"
        '
        'InAuftragsbestätigungToolStripMenuItem
        '
        Me.InAuftragsbestätigungToolStripMenuItem.Name = "InAuftragsbestätigungToolStripMenuItem"
        Me.InAuftragsbestätigungToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.InAuftragsbestätigungToolStripMenuItem.Text = "in Auftragsbestätigung"
        '
        'MenueAuftragDuplizieren
        '
        Me.MenueAuftragDuplizieren.Name = "MenueAuftragDuplizieren"
        Me.MenueAuftragDuplizieren.Size = New System.Drawing.Size(319, 22)
        Me.MenueAuftragDuplizieren.Text = "Auftrag duplizieren"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(319, 22)
        Me.ToolStripMenuItem3.Text = "Aufträge zusammenführen"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(316, 6)
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(319, 22)
        Me.ToolStripMenuItem6.Text = "Auftragsliste als CSV speichern"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(319, 22)
        Me.ToolStripMenuItem7.Text = "Auftragsliste drucken"
        '
        'NewsletterVersandToolStripMenuItem
        '
        Me.NewsletterVersandToolStripMenuItem.Name = "NewsletterVersandToolStripMenuItem"
        Me.NewsletterVersandToolStripMenuItem.Size = New System.Drawing.Size(319, 22)
        Me.NewsletterVersandToolStripMenuItem.Text = "Newsletter Versand"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(316, 6)
        '
        'MenueAuftragStatus
        '
        Me.MenueAuftragStatus.Name = "MenueAuftragStatus"
        Me.MenueAuftragStatus.Size = New System.Drawing.Size(319, 22)
        Me.MenueAuftragStatus.Text = "Auftrag Status ändern (bezahlen/archivieren)..."
        '
        'listview_Auftraege
        '
        Me.listview_Auftraege.BackColor = System.Drawing.Color.White
        Me.listview_Auftraege.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.listview_Auftraege.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listview_Auftraege.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.listview_Auftraege.FullRowSelect = True
        Me.listview_Auftraege.GridLines = True
        Me.listview_Auftraege.HideSelection = False
        Me.listview_Auftraege.Location = New System.Drawing.Point(14, 10)
        Me.listview_Auftraege.Name = "listview_Auftraege"
        Me.listview_Auftraege.ShowItemToolTips = True
        Me.listview_Auftraege.Size = New System.Drawing.Size(473, 54)
        Me.listview_Auftraege.TabIndex = 34
        Me.listview_Auftraege.TabStop = False
        Me.listview_Auftraege.UseCompatibleStateImageBehavior = False
        Me.listview_Auftraege.View = System.Windows.Forms.View.Details
        '
        'btn_instantlieferschein
        '
        Me.btn_instantlieferschein.BackColor = System.Drawing.Color.White
        Me.btn_instantlieferschein.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_instantlieferschein.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_instantlieferschein.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_instantlieferschein.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_instantlieferschein.Location = New System.Drawing.Point(408, 221)
        Me.btn_instantlieferschein.Name = "btn_instantlieferschein"
        Me.btn_instantlieferschein.Size = New System.Drawing.Size(138, 26)
        Me.btn_instantlieferschein.TabIndex = 55
        Me.btn_instantlieferschein.TabStop = False
        Me.btn_instantlieferschein.Text = "Instant Lieferschein"
        Me.ToolTip1.SetToolTip(Me.btn_instantlieferschein, "erstellt einen Instant-Lieferschein aus der Rechnung")
        Me.btn_instantlieferschein.UseVisualStyleBackColor = False
        '
        'btn_AuftragDrucken
        '
        Me.btn_AuftragDrucken.BackColor = System.Drawing.Color.White
        Me.btn_AuftragDrucken.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_AuftragDrucken.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_AuftragDrucken.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_AuftragDrucken.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_AuftragDrucken.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_AuftragDrucken.Location = New System.Drawing.Point(231, 221)
        Me.btn_AuftragDrucken.Name = "btn_AuftragDrucken"
        Me.btn_AuftragDrucken.Size = New System.Drawing.Size(171, 26)
        Me.btn_AuftragDrucken.TabIndex = 53
        Me.btn_AuftragDrucken.TabStop = False
        Me.btn_AuftragDrucken.Text = "drucken / mailen / PDF"
        Me.btn_AuftragDrucken.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn_AuftragDrucken, "PDF Ansicht vom ausgewählten Auftrag (drucken, mailen und exportieren)")
        Me.btn_AuftragDrucken.UseVisualStyleBackColor = False
        '
        'btn_auftragbearbeiten
        '
        Me.btn_auftragbearbeiten.BackColor = System.Drawing.Color.White
        Me.btn_auftragbearbeiten.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_auftragbearbeiten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_auftragbearbeiten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_auftragbearbeiten.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_auftragbearbeiten.Location = New System.Drawing.Point(132, 221)
        Me.btn_auftragbearbeiten.Name = "btn_auftragbearbeiten"
        Me.btn_auftragbearbeiten.Size = New System.Drawing.Size(93, 26)
        Me.btn_auftragbearbeiten.TabIndex = 51
        Me.btn_auftragbearbeiten.TabStop = False
        Me.btn_auftragbearbeiten.Text = "bearbeiten"
        Me.ToolTip1.SetToolTip(Me.btn_auftragbearbeiten, "ausgewählten Auftrag bearbeiten")
        Me.btn_auftragbearbeiten.UseVisualStyleBackColor = False
        '
        'Panel_AuftragSortierungen
        '
        Me.Panel_AuftragSortierungen.Controls.Add(Me.btn_AuftragssucheLoeschen)
        Me.Panel_AuftragSortierungen.Controls.Add(Me.btn_AuftraegeAktualisieren)
        Me.Panel_AuftragSortierungen.Controls.Add(Me.Label13)
        Me.Panel_AuftragSortierungen.Controls.Add(Me.ComboBox_SortierungAuftrag)
        Me.Panel_AuftragSortierungen.Controls.Add(Me.DateTimePicker1)
        Me.Panel_AuftragSortierungen.Controls.Add(Me.Label15)
        Me.Panel_AuftragSortierungen.Controls.Add(Me.ComboBox_Auftragsjahr)
        Me.Panel_AuftragSortierungen.Controls.Add(Me.Label12)
        Me.Panel_AuftragSortierungen.Controls.Add(Me.ComboBox_AuftragsTyp)
        Me.Panel_AuftragSortierungen.Location = New System.Drawing.Point(306, 20)
        Me.Panel_AuftragSortierungen.Name = "Panel_AuftragSortierungen"
        Me.Panel_AuftragSortierungen.Size = New System.Drawing.Size(444, 69)
        Me.Panel_AuftragSortierungen.TabIndex = 44
        '
        'btn_AuftragssucheLoeschen
        '
        Me.btn_AuftragssucheLoeschen.BackColor = System.Drawing.Color.White
        Me.btn_AuftragssucheLoeschen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_AuftragssucheLoeschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_AuftragssucheLoeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_AuftragssucheLoeschen.ForeColor = System.Drawing.Color.OrangeRed
        Me.btn_AuftragssucheLoeschen.Image = My.Resources.Resources.abbruch
        Me.btn_AuftragssucheLoeschen.Location = New System.Drawing.Point(133, 6)
        Me.btn_AuftragssucheLoeschen.Name = "btn_AuftragssucheLoeschen"
        Me.btn_AuftragssucheLoeschen.Size = New System.Drawing.Size(32, 25)
        Me.btn_AuftragssucheLoeschen.TabIndex = 50
        Me.btn_AuftragssucheLoeschen.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_AuftragssucheLoeschen, "Suchparameter löschen und Ansicht aktualisieren")
        Me.btn_AuftragssucheLoeschen.UseVisualStyleBackColor = False
        '
        'btn_AuftraegeAktualisieren
        '
        Me.btn_AuftraegeAktualisieren.BackColor = System.Drawing.Color.White
        Me.btn_AuftraegeAktualisieren.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_AuftraegeAktualisieren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_AuftraegeAktualisieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_AuftraegeAktualisieren.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_AuftraegeAktualisieren.Image = My.Resources.Resources.aktualisieren
        Me.btn_AuftraegeAktualisieren.Location = New System.Drawing.Point(171, 6)
        Me.btn_AuftraegeAktualisieren.Name = "btn_AuftraegeAktualisieren"
        Me.btn_AuftraegeAktualisieren.Size = New System.Drawing.Size(32, 25)
        Me.btn_AuftraegeAktualisieren.TabIndex = 49
        Me.btn_AuftraegeAktualisieren.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_AuftraegeAktualisieren, "Ansicht aktualisieren")
        Me.btn_AuftraegeAktualisieren.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(243, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 13)
        Me.Label13.TabIndex = 48
        Me.Label13.Text = "Sortierung:"
        '
        'ComboBox_SortierungAuftrag
        '
        Me.ComboBox_SortierungAuftrag.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_SortierungAuftrag.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_SortierungAuftrag.FormattingEnabled = True
        Me.ComboBox_SortierungAuftrag.Items.AddRange(New Object() {"Auftragsdatum", "Auftragsnummer", "Bruttobetrag", "Erloes", "Firma", "Postleitzahl", "Zahldatum"})
        Me.ComboBox_SortierungAuftrag.Location = New System.Drawing.Point(322, 1)
        Me.ComboBox_SortierungAuftrag.Name = "ComboBox_SortierungAuftrag"
        Me.ComboBox_SortierungAuftrag.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox_SortierungAuftrag.TabIndex = 47
        Me.ComboBox_SortierungAuftrag.TabStop = False
        Me.ComboBox_SortierungAuftrag.Text = "Auftragsdatum"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DateTimePicker1.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DateTimePicker1.Location = New System.Drawing.Point(3, 43)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(200, 20)
        Me.DateTimePicker1.TabIndex = 46
        Me.DateTimePicker1.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Gray
        Me.Label15.Location = New System.Drawing.Point(243, 49)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(30, 13)
        Me.Label15.TabIndex = 42
        Me.Label15.Text = "Jahr:"
        '
        'ComboBox_Auftragsjahr
        '
        Me.ComboBox_Auftragsjahr.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_Auftragsjahr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_Auftragsjahr.FormattingEnabled = True
        Me.ComboBox_Auftragsjahr.Items.AddRange(New Object() {"alle Jahre", "2016", "2017", "2018", "2019", "2020", "2021"})
        Me.ComboBox_Auftragsjahr.Location = New System.Drawing.Point(322, 46)
        Me.ComboBox_Auftragsjahr.Name = "ComboBox_Auftragsjahr"
        Me.ComboBox_Auftragsjahr.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox_Auftragsjahr.TabIndex = 43
        Me.ComboBox_Auftragsjahr.TabStop = False
        Me.ComboBox_Auftragsjahr.Text = "alle Jahre"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(243, 26)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 13)
        Me.Label12.TabIndex = 41
        Me.Label12.Text = "Typ :"
        '
        'ComboBox_AuftragsTyp
        '
        Me.ComboBox_AuftragsTyp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_AuftragsTyp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_AuftragsTyp.FormattingEnabled = True
        Me.ComboBox_AuftragsTyp.Items.AddRange(New Object() {"alle Aufträge", "Rechnung", "Gutschrift", "Lieferschein", "Auftragsbestätigung", "Angebot", "Reparatur", "Bestellung"})
        Me.ComboBox_AuftragsTyp.Location = New System.Drawing.Point(322, 23)
        Me.ComboBox_AuftragsTyp.Name = "ComboBox_AuftragsTyp"
        Me.ComboBox_AuftragsTyp.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox_AuftragsTyp.TabIndex = 40
        Me.ComboBox_AuftragsTyp.TabStop = False
        Me.ComboBox_AuftragsTyp.Text = "alle Aufträge"
        '
        'btn_offeneauftraege
        '
        Me.btn_offeneauftraege.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_offeneauftraege.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_offeneauftraege.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_offeneauftraege.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_offeneauftraege.ForeColor = System.Drawing.Color.White
        Me.btn_offeneauftraege.Location = New System.Drawing.Point(22, 54)
        Me.btn_offeneauftraege.Name = "btn_offeneauftraege"
        Me.btn_offeneauftraege.Size = New System.Drawing.Size(139, 33)
        Me.btn_offeneauftraege.TabIndex = 39
        Me.btn_offeneauftraege.TabStop = False
        Me.btn_offeneauftraege.Text = "● offene Aufträge"
        Me.ToolTip1.SetToolTip(Me.btn_offeneauftraege, "Zeigt alle noch nicht archivierten Aufträge")
        Me.btn_offeneauftraege.UseVisualStyleBackColor = False
        '
        'btn_alleauftraege
        '
        Me.btn_alleauftraege.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_alleauftraege.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_alleauftraege.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_alleauftraege.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_alleauftraege.ForeColor = System.Drawing.Color.White
        Me.btn_alleauftraege.Location = New System.Drawing.Point(167, 54)
        Me.btn_alleauftraege.Name = "btn_alleauftraege"
        Me.btn_alleauftraege.Size = New System.Drawing.Size(133, 33)
        Me.btn_alleauftraege.TabIndex = 38
        Me.btn_alleauftraege.TabStop = False
        Me.btn_alleauftraege.Text = "alle Aufträge"
        Me.ToolTip1.SetToolTip(Me.btn_alleauftraege, "zeigt alle Aufträge. Offene und archivierte.")
        Me.btn_alleauftraege.UseVisualStyleBackColor = False
        '
        'Panel_AdresseVomAuftrag
        '
        Me.Panel_AdresseVomAuftrag.BackColor = System.Drawing.Color.White
        Me.Panel_AdresseVomAuftrag.Controls.Add(Me.RichTextBox_AuftragsAdresse)
        Me.Panel_AdresseVomAuftrag.Location = New System.Drawing.Point(22, 259)
        Me.Panel_AdresseVomAuftrag.Name = "Panel_AdresseVomAuftrag"
        Me.Panel_AdresseVomAuftrag.Size = New System.Drawing.Size(266, 99)
        Me.Panel_AdresseVomAuftrag.TabIndex = 37
        '
        'RichTextBox_AuftragsAdresse
        '
        Me.RichTextBox_AuftragsAdresse.BackColor = System.Drawing.Color.White
        Me.RichTextBox_AuftragsAdresse.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_AuftragsAdresse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox_AuftragsAdresse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RichTextBox_AuftragsAdresse.Location = New System.Drawing.Point(6, 6)
        Me.RichTextBox_AuftragsAdresse.Name = "RichTextBox_AuftragsAdresse"
        Me.RichTextBox_AuftragsAdresse.Size = New System.Drawing.Size(253, 87)
        Me.RichTextBox_AuftragsAdresse.TabIndex = 36
        Me.RichTextBox_AuftragsAdresse.TabStop = False
        Me.RichTextBox_AuftragsAdresse.Text = ""
        Me.ToolTip1.SetToolTip(Me.RichTextBox_AuftragsAdresse, "Adressfeld: Linksklick = in die Zwischenablag / Rechtsklick = XML Infos in die Zw" &
        "ischenablag")
        '
        'lbl_Auftragtitel
        '
        Me.lbl_Auftragtitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Auftragtitel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Auftragtitel.Location = New System.Drawing.Point(16, 14)
        Me.lbl_Auftragtitel.Name = "lbl_Auftragtitel"
        Me.lbl_Auftragtitel.Size = New System.Drawing.Size(749, 31)
        Me.lbl_Auftragtitel.TabIndex = 0
        Me.lbl_Auftragtitel.Text = "Offene Aufträge"
        '
        'Panel_ganzunten
        '
        Me.Panel_ganzunten.BackColor = System.Drawing.Color.White
        Me.Panel_ganzunten.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_ganzunten.Controls.Add(Me.ProgressBar_Mailempfang)
        Me.Panel_ganzunten.Controls.Add(Me.PictureBox1_ScreenResize)
        Me.Panel_ganzunten.Controls.Add(Me.lbl_globaleProgramminfos)
        Me.Panel_ganzunten.Controls.Add(Me.CheckBox_Präsentationsmodus)
        Me.Panel_ganzunten.Controls.Add(Me.lbl_Datenordner)
        Me.Panel_ganzunten.Controls.Add(Me.lbl_UserInfoUnten)
        Me.Panel_ganzunten.Location = New System.Drawing.Point(0, 815)
        Me.Panel_ganzunten.Name = "Panel_ganzunten"
        Me.Panel_ganzunten.Size = New System.Drawing.Size(1215, 22)
        Me.Panel_ganzunten.TabIndex = 41
        '
        'ProgressBar_Mailempfang
        '
        Me.ProgressBar_Mailempfang.Location = New System.Drawing.Point(755, 2)
        Me.ProgressBar_Mailempfang.Name = "ProgressBar_Mailempfang"
        Me.ProgressBar_Mailempfang.Size = New System.Drawing.Size(95, 19)
        Me.ProgressBar_Mailempfang.TabIndex = 293
        Me.ProgressBar_Mailempfang.Value = 1
        Me.ProgressBar_Mailempfang.Visible = False
        '
        'PictureBox1_ScreenResize
        '
        Me.PictureBox1_ScreenResize.Image = My.Resources.Resources.screensize16
        Me.PictureBox1_ScreenResize.InitialImage = CType(resources.GetObject("PictureBox1_ScreenResize.InitialImage"), System.Drawing.Image)
        Me.PictureBox1_ScreenResize.Location = New System.Drawing.Point(1168, 3)
        Me.PictureBox1_ScreenResize.Name = "PictureBox1_ScreenResize"
        Me.PictureBox1_ScreenResize.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1_ScreenResize.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1_ScreenResize.TabIndex = 67
        Me.PictureBox1_ScreenResize.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1_ScreenResize, "Fenster auf Standardgröße zurücksetzen")
        '
        'lbl_globaleProgramminfos
        '
        Me.lbl_globaleProgramminfos.AutoSize = True
        Me.lbl_globaleProgramminfos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_globaleProgramminfos.ForeColor = System.Drawing.Color.Gray
        Me.lbl_globaleProgramminfos.Location = New System.Drawing.Point(874, 4)
        Me.lbl_globaleProgramminfos.Name = "lbl_globaleProgramminfos"
        Me.lbl_globaleProgramminfos.Size = New System.Drawing.Size(198, 13)
        Me.lbl_globaleProgramminfos.TabIndex = 8
        Me.lbl_globaleProgramminfos.Text = "Signatur  0000ABN.Kasse1: aktiv/online"
        '
        'CheckBox_Präsentationsmodus
        '
        Me.CheckBox_Präsentationsmodus.AutoSize = True
        Me.CheckBox_Präsentationsmodus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_Präsentationsmodus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_Präsentationsmodus.Location = New System.Drawing.Point(6, 2)
        Me.CheckBox_Präsentationsmodus.Name = "CheckBox_Präsentationsmodus"
        Me.CheckBox_Präsentationsmodus.Size = New System.Drawing.Size(118, 17)
        Me.CheckBox_Präsentationsmodus.TabIndex = 0
        Me.CheckBox_Präsentationsmodus.TabStop = False
        Me.CheckBox_Präsentationsmodus.Text = "Präsentationsmodus"
        Me.ToolTip1.SetToolTip(Me.CheckBox_Präsentationsmodus, "Präsentationsmodus ein- und auschalten (verbirgt interne Informationen auf der Ob" &
        "erfläche)")
        Me.CheckBox_Präsentationsmodus.UseVisualStyleBackColor = True
        '
        'lbl_Datenordner
        '
        Me.lbl_Datenordner.AutoSize = True
        Me.lbl_Datenordner.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Datenordner.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Datenordner.Location = New System.Drawing.Point(519, 4)
        Me.lbl_Datenordner.Name = "lbl_Datenordner"
        Me.lbl_Datenordner.Size = New System.Drawing.Size(100, 13)
        Me.lbl_Datenordner.TabIndex = 6
        Me.lbl_Datenordner.Text = "\\server\telreno\"
        Me.ToolTip1.SetToolTip(Me.lbl_Datenordner, "Datenpfad")
        '
        'lbl_UserInfoUnten
        '
        Me.lbl_UserInfoUnten.AutoSize = True
        Me.lbl_UserInfoUnten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_UserInfoUnten.ForeColor = System.Drawing.Color.Gray
        Me.lbl_UserInfoUnten.Location = New System.Drawing.Point(210, 4)
        Me.lbl_UserInfoUnten.Name = "lbl_UserInfoUnten"
        Me.lbl_UserInfoUnten.Size = New System.Drawing.Size(124, 13)
        Me.lbl_UserInfoUnten.TabIndex = 4
        Me.lbl_UserInfoUnten.Text = "32 Aufträge [0,0534 sec]"
        '
        'btn_wiedervorlage
        '
        Me.btn_wiedervorlage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_wiedervorlage.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_wiedervorlage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_wiedervorlage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_wiedervorlage.ForeColor = System.Drawing.Color.Gray
        Me.btn_wiedervorlage.Location = New System.Drawing.Point(0, 498)
        Me.btn_wiedervorlage.Name = "btn_wiedervorlage"
        Me.btn_wiedervorlage.Size = New System.Drawing.Size(197, 49)
        Me.btn_wiedervorlage.TabIndex = 9
        Me.btn_wiedervorlage.Text = "   WIEDERVORLAGE"
        Me.btn_wiedervorlage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_wiedervorlage.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.btn_wiedervorlage, "Wiedervorlagen aufrufen oder erstellen")
        Me.btn_wiedervorlage.UseVisualStyleBackColor = False
        '
        'Panel_Kunden
        '
        Me.Panel_Kunden.BackColor = System.Drawing.Color.White
        Me.Panel_Kunden.Controls.Add(Me.Label_Lieferadresse)
        Me.Panel_Kunden.Controls.Add(Me.Lbl_KundenDivider)
        Me.Panel_Kunden.Controls.Add(Me.btn_KundenInAuftragUebernehmen)
        Me.Panel_Kunden.Controls.Add(Me.btn_KundeSchnellverkauf)
        Me.Panel_Kunden.Controls.Add(Me.btn_KundeAuftrag)
        Me.Panel_Kunden.Controls.Add(Me.btn_kundeneu)
        Me.Panel_Kunden.Controls.Add(Me.Panel_KundenSortierungen)
        Me.Panel_Kunden.Controls.Add(Me.Panel_rundUmKundenListview)
        Me.Panel_Kunden.Controls.Add(Me.Panel_rundumKundenUmsatzVorschau)
        Me.Panel_Kunden.Controls.Add(Me.btn_kundeloeschen)
        Me.Panel_Kunden.Controls.Add(Me.btn_Kundebearbeiten)
        Me.Panel_Kunden.Controls.Add(Me.Panel_AdresseVomKunden)
        Me.Panel_Kunden.Controls.Add(Me.lbl_KundenVerwaltungTitel)
        Me.Panel_Kunden.Location = New System.Drawing.Point(236, 139)
        Me.Panel_Kunden.Name = "Panel_Kunden"
        Me.Panel_Kunden.Size = New System.Drawing.Size(1273, 744)
        Me.Panel_Kunden.TabIndex = 43
        Me.Panel_Kunden.Visible = False
        '
        'Label_Lieferadresse
        '
        Me.Label_Lieferadresse.AutoSize = True
        Me.Label_Lieferadresse.ForeColor = System.Drawing.Color.Gray
        Me.Label_Lieferadresse.Location = New System.Drawing.Point(22, 48)
        Me.Label_Lieferadresse.Name = "Label_Lieferadresse"
        Me.Label_Lieferadresse.Size = New System.Drawing.Size(73, 13)
        Me.Label_Lieferadresse.TabIndex = 340
        Me.Label_Lieferadresse.Text = "Lieferadresse:"
        '
        'Lbl_KundenDivider
        '
        Me.Lbl_KundenDivider.ForeColor = System.Drawing.Color.Gray
        Me.Lbl_KundenDivider.Location = New System.Drawing.Point(724, 222)
        Me.Lbl_KundenDivider.Name = "Lbl_KundenDivider"
        Me.Lbl_KundenDivider.Size = New System.Drawing.Size(25, 25)
        Me.Lbl_KundenDivider.TabIndex = 67
        Me.Lbl_KundenDivider.Text = "▲"
        Me.Lbl_KundenDivider.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_KundenInAuftragUebernehmen
        '
        Me.btn_KundenInAuftragUebernehmen.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_KundenInAuftragUebernehmen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_KundenInAuftragUebernehmen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_KundenInAuftragUebernehmen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_KundenInAuftragUebernehmen.ForeColor = System.Drawing.Color.White
        Me.btn_KundenInAuftragUebernehmen.Location = New System.Drawing.Point(528, 221)
        Me.btn_KundenInAuftragUebernehmen.Name = "btn_KundenInAuftragUebernehmen"
        Me.btn_KundenInAuftragUebernehmen.Size = New System.Drawing.Size(182, 26)
        Me.btn_KundenInAuftragUebernehmen.TabIndex = 66
        Me.btn_KundenInAuftragUebernehmen.TabStop = False
        Me.btn_KundenInAuftragUebernehmen.Text = "Kunde in Auftrag übenehmen"
        Me.btn_KundenInAuftragUebernehmen.UseVisualStyleBackColor = False
        Me.btn_KundenInAuftragUebernehmen.Visible = False
        '
        'btn_KundeSchnellverkauf
        '
        Me.btn_KundeSchnellverkauf.BackColor = System.Drawing.Color.White
        Me.btn_KundeSchnellverkauf.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_KundeSchnellverkauf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KundeSchnellverkauf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_KundeSchnellverkauf.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_KundeSchnellverkauf.Location = New System.Drawing.Point(394, 221)
        Me.btn_KundeSchnellverkauf.Name = "btn_KundeSchnellverkauf"
        Me.btn_KundeSchnellverkauf.Size = New System.Drawing.Size(128, 26)
        Me.btn_KundeSchnellverkauf.TabIndex = 65
        Me.btn_KundeSchnellverkauf.TabStop = False
        Me.btn_KundeSchnellverkauf.Text = "Schnellverkauf ▲"
        Me.btn_KundeSchnellverkauf.UseVisualStyleBackColor = False
        '
        'btn_KundeAuftrag
        '
        Me.btn_KundeAuftrag.BackColor = System.Drawing.Color.White
        Me.btn_KundeAuftrag.ContextMenuStrip = Me.ContextMenuStripNeuerAuftragVonKunde
        Me.btn_KundeAuftrag.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_KundeAuftrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KundeAuftrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_KundeAuftrag.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_KundeAuftrag.Location = New System.Drawing.Point(281, 221)
        Me.btn_KundeAuftrag.Name = "btn_KundeAuftrag"
        Me.btn_KundeAuftrag.Size = New System.Drawing.Size(107, 26)
        Me.btn_KundeAuftrag.TabIndex = 64
        Me.btn_KundeAuftrag.TabStop = False
        Me.btn_KundeAuftrag.Text = "neuer Auftrag"
        Me.btn_KundeAuftrag.UseVisualStyleBackColor = False
        '
        'ContextMenuStripNeuerAuftragVonKunde
        '
        Me.ContextMenuStripNeuerAuftragVonKunde.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem27, Me.ToolStripMenuItem28, Me.ToolStripMenuItem29, Me.ToolStripMenuItem30, Me.ToolStripMenuItem31, Me.ToolStripMenuItem32, Me.ToolStripMenuItem33})
        Me.ContextMenuStripNeuerAuftragVonKunde.Name = "ContextMenuStripNeuerAuftrag"
        Me.ContextMenuStripNeuerAuftragVonKunde.Size = New System.Drawing.Size(183, 158)
        '
        'ToolStripMenuItem27
        '
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(182, 22)
        Me.ToolStripMenuItem27.Text = "Angebot"
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(182, 22)
        Me.ToolStripMenuItem28.Text = "Rechnung"
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(182, 22)
        Me.ToolStripMenuItem29.Text = "Auftragsbestätigung"
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(182, 22)
        Me.ToolStripMenuItem30.Text = "Lieferschein"
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.Size = New System.Drawing.Size(182, 22)
        Me.ToolStripMenuItem31.Text = "Gutschrift"
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(182, 22)
        Me.ToolStripMenuItem32.Text = "Bestellung"
        '
        'ToolStripMenuItem33
        '
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(182, 22)
        Me.ToolStripMenuItem33.Text = "Reparatur"
        '
        'btn_kundeneu
        '
        Me.btn_kundeneu.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_kundeneu.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_kundeneu.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_kundeneu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_kundeneu.ForeColor = System.Drawing.Color.White
        Me.btn_kundeneu.Location = New System.Drawing.Point(22, 221)
        Me.btn_kundeneu.Name = "btn_kundeneu"
        Me.btn_kundeneu.Size = New System.Drawing.Size(55, 26)
        Me.btn_kundeneu.TabIndex = 62
        Me.btn_kundeneu.TabStop = False
        Me.btn_kundeneu.Text = "neu"
        Me.btn_kundeneu.UseVisualStyleBackColor = False
        '
        'Panel_KundenSortierungen
        '
        Me.Panel_KundenSortierungen.Controls.Add(Me.CheckBox_nurLieferanten)
        Me.Panel_KundenSortierungen.Controls.Add(Me.btn_KundenSucheLoeschen)
        Me.Panel_KundenSortierungen.Controls.Add(Me.btn_KundensucheAktualisieren)
        Me.Panel_KundenSortierungen.Controls.Add(Me.Label20)
        Me.Panel_KundenSortierungen.Controls.Add(Me.ComboBox_SortierungKunden)
        Me.Panel_KundenSortierungen.Location = New System.Drawing.Point(306, 20)
        Me.Panel_KundenSortierungen.Name = "Panel_KundenSortierungen"
        Me.Panel_KundenSortierungen.Size = New System.Drawing.Size(444, 39)
        Me.Panel_KundenSortierungen.TabIndex = 61
        '
        'CheckBox_nurLieferanten
        '
        Me.CheckBox_nurLieferanten.AutoSize = True
        Me.CheckBox_nurLieferanten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_nurLieferanten.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_nurLieferanten.Location = New System.Drawing.Point(322, 11)
        Me.CheckBox_nurLieferanten.Name = "CheckBox_nurLieferanten"
        Me.CheckBox_nurLieferanten.Size = New System.Drawing.Size(104, 17)
        Me.CheckBox_nurLieferanten.TabIndex = 53
        Me.CheckBox_nurLieferanten.TabStop = False
        Me.CheckBox_nurLieferanten.Text = "zeige Lieferanten"
        Me.CheckBox_nurLieferanten.UseVisualStyleBackColor = True
        '
        'btn_KundenSucheLoeschen
        '
        Me.btn_KundenSucheLoeschen.BackColor = System.Drawing.Color.White
        Me.btn_KundenSucheLoeschen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_KundenSucheLoeschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KundenSucheLoeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_KundenSucheLoeschen.ForeColor = System.Drawing.Color.OrangeRed
        Me.btn_KundenSucheLoeschen.Image = My.Resources.Resources.abbruch
        Me.btn_KundenSucheLoeschen.Location = New System.Drawing.Point(3, 2)
        Me.btn_KundenSucheLoeschen.Name = "btn_KundenSucheLoeschen"
        Me.btn_KundenSucheLoeschen.Size = New System.Drawing.Size(32, 25)
        Me.btn_KundenSucheLoeschen.TabIndex = 52
        Me.btn_KundenSucheLoeschen.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_KundenSucheLoeschen, "Suchparameter löschen und Ansicht aktualisieren")
        Me.btn_KundenSucheLoeschen.UseVisualStyleBackColor = False
        '
        'btn_KundensucheAktualisieren
        '
        Me.btn_KundensucheAktualisieren.BackColor = System.Drawing.Color.White
        Me.btn_KundensucheAktualisieren.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_KundensucheAktualisieren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KundensucheAktualisieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_KundensucheAktualisieren.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_KundensucheAktualisieren.Image = My.Resources.Resources.aktualisieren
        Me.btn_KundensucheAktualisieren.Location = New System.Drawing.Point(41, 2)
        Me.btn_KundensucheAktualisieren.Name = "btn_KundensucheAktualisieren"
        Me.btn_KundensucheAktualisieren.Size = New System.Drawing.Size(32, 25)
        Me.btn_KundensucheAktualisieren.TabIndex = 51
        Me.btn_KundensucheAktualisieren.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_KundensucheAktualisieren, "Ansicht aktualisieren")
        Me.btn_KundensucheAktualisieren.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(90, 11)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(58, 13)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Sortierung:"
        '
        'ComboBox_SortierungKunden
        '
        Me.ComboBox_SortierungKunden.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_SortierungKunden.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_SortierungKunden.FormattingEnabled = True
        Me.ComboBox_SortierungKunden.Items.AddRange(New Object() {"Kundennummer", "Firma", "Vorname", "Nachname", "Postleitzahl", "Ort", "Strasse", "Gesamtumsatz"})
        Me.ComboBox_SortierungKunden.Location = New System.Drawing.Point(159, 8)
        Me.ComboBox_SortierungKunden.Name = "ComboBox_SortierungKunden"
        Me.ComboBox_SortierungKunden.Size = New System.Drawing.Size(131, 21)
        Me.ComboBox_SortierungKunden.TabIndex = 3
        Me.ComboBox_SortierungKunden.TabStop = False
        Me.ComboBox_SortierungKunden.Text = "Kundennummer"
        '
        'Panel_rundUmKundenListview
        '
        Me.Panel_rundUmKundenListview.BackColor = System.Drawing.Color.White
        Me.Panel_rundUmKundenListview.Controls.Add(Me.ListView_Kunden)
        Me.Panel_rundUmKundenListview.Location = New System.Drawing.Point(22, 65)
        Me.Panel_rundUmKundenListview.Name = "Panel_rundUmKundenListview"
        Me.Panel_rundUmKundenListview.Size = New System.Drawing.Size(728, 141)
        Me.Panel_rundUmKundenListview.TabIndex = 59
        '
        'ListView_Kunden
        '
        Me.ListView_Kunden.BackColor = System.Drawing.Color.White
        Me.ListView_Kunden.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_Kunden.ContextMenuStrip = Me.ContextMenuKunden
        Me.ListView_Kunden.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_Kunden.FullRowSelect = True
        Me.ListView_Kunden.GridLines = True
        Me.ListView_Kunden.HideSelection = False
        Me.ListView_Kunden.Location = New System.Drawing.Point(3, 13)
        Me.ListView_Kunden.Name = "ListView_Kunden"
        Me.ListView_Kunden.ShowItemToolTips = True
        Me.ListView_Kunden.Size = New System.Drawing.Size(706, 94)
        Me.ListView_Kunden.TabIndex = 34
        Me.ListView_Kunden.TabStop = False
        Me.ListView_Kunden.UseCompatibleStateImageBehavior = False
        Me.ListView_Kunden.View = System.Windows.Forms.View.Details
        '
        'ContextMenuKunden
        '
        Me.ContextMenuKunden.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuerKundeToolStripMenuItem, Me.BearbeitenToolStripMenuItem, Me.LöschenToolStripMenuItem1, Me.ToolStripSeparator5, Me.ToolStripMenuItem10, Me.ToolStripMenuItem9, Me.ToolStripMenuItem8, Me.ToolStripSeparator4, Me.AuftragslisteAlsCSVSpeichernToolStripMenuItem, Me.KundenlisteDruckenToolStripMenuItem, Me.KundenverkaufshistoryToolStripMenuItem})
        Me.ContextMenuKunden.Name = "ContextMenuKunden"
        Me.ContextMenuKunden.Size = New System.Drawing.Size(236, 214)
        '
        'NeuerKundeToolStripMenuItem
        '
        Me.NeuerKundeToolStripMenuItem.Name = "NeuerKundeToolStripMenuItem"
        Me.NeuerKundeToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.NeuerKundeToolStripMenuItem.Text = "neu"
        '
        'BearbeitenToolStripMenuItem
        '
        Me.BearbeitenToolStripMenuItem.Name = "BearbeitenToolStripMenuItem"
        Me.BearbeitenToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.BearbeitenToolStripMenuItem.Text = "bearbeiten"
        '
        'LöschenToolStripMenuItem1
        '
        Me.LöschenToolStripMenuItem1.Name = "LöschenToolStripMenuItem1"
        Me.LöschenToolStripMenuItem1.Size = New System.Drawing.Size(235, 22)
        Me.LöschenToolStripMenuItem1.Text = "löschen"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(232, 6)
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(235, 22)
        Me.ToolStripMenuItem10.Text = "neuer Auftrag"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(235, 22)
        Me.ToolStripMenuItem9.Text = "Schnellverkauf"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(235, 22)
        Me.ToolStripMenuItem8.Text = "Kunde in Auftrag übernehmen"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(232, 6)
        '
        'AuftragslisteAlsCSVSpeichernToolStripMenuItem
        '
        Me.AuftragslisteAlsCSVSpeichernToolStripMenuItem.Name = "AuftragslisteAlsCSVSpeichernToolStripMenuItem"
        Me.AuftragslisteAlsCSVSpeichernToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.AuftragslisteAlsCSVSpeichernToolStripMenuItem.Text = "Kundenliste als CSV speichern"
        '
        'KundenlisteDruckenToolStripMenuItem
        '
        Me.KundenlisteDruckenToolStripMenuItem.Name = "KundenlisteDruckenToolStripMenuItem"
        Me.KundenlisteDruckenToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.KundenlisteDruckenToolStripMenuItem.Text = "Kundenliste drucken"
        '
        'KundenverkaufshistoryToolStripMenuItem
        '
        Me.KundenverkaufshistoryToolStripMenuItem.Name = "KundenverkaufshistoryToolStripMenuItem"
        Me.KundenverkaufshistoryToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.KundenverkaufshistoryToolStripMenuItem.Text = "Kundenverkaufshistory"
        '
        'Panel_rundumKundenUmsatzVorschau
        '
        Me.Panel_rundumKundenUmsatzVorschau.BackColor = System.Drawing.Color.White
    End Sub
End Class
