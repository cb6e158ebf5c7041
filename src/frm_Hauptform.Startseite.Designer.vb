Partial Class frm_Hauptform
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.RichTextBox_NKAdressvorschau = New System.Windows.Forms.RichTextBox()
        Me.TextBox_NK_UID = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.ComboBox_NKPreisgruppe = New System.Windows.Forms.ComboBox()
        Me.textbox_NK_Kundennummer = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btn_KundeSpeichern = New System.Windows.Forms.Button()
        Me.btn_KundeAbbrechen = New System.Windows.Forms.Button()
        Me.lbl_KundeBearbeitenTitel = New System.Windows.Forms.Label()
        Me.PanelAdresseL = New System.Windows.Forms.Panel()
        Me.PictureBox_LieferAdrLoeschen = New System.Windows.Forms.PictureBox()
        Me.TextBox_NKOrtL = New System.Windows.Forms.TextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.TextBox_NKVornameL = New System.Windows.Forms.TextBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.TextBox_NKLandL = New System.Windows.Forms.TextBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.TextBox_NKPLZL = New System.Windows.Forms.TextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.TextBox_NKStrasseL = New System.Windows.Forms.TextBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.TextBox_NKZusatzL = New System.Windows.Forms.TextBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.TextBox_NKNachnameL = New System.Windows.Forms.TextBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.TextBox_NKFirmaL = New System.Windows.Forms.TextBox()
        Me.btn_Lieferanschriftkopieren = New System.Windows.Forms.Button()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.lbl_NKFreifeld3 = New System.Windows.Forms.Label()
        Me.lbl_NKFreifeld2 = New System.Windows.Forms.Label()
        Me.lbl_NKFreifeld1 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.lbl_LLAuftragsnummer = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.lbl_AuftragsInfoLinksKdNr = New System.Windows.Forms.Label()
        Me.lbl_AuftragsInfoLinksAdresse = New System.Windows.Forms.Label()
        Me.lbl_LLAuftragsgesamt = New System.Windows.Forms.Label()
        Me.lbl_AuftragBruttoNettoLinks = New System.Windows.Forms.Label()
        Me.btn_AuftragBearbeitenLinks = New System.Windows.Forms.Button()
        Me.Panel_AuftragsDatenLinks = New System.Windows.Forms.Panel()
        Me.btn_AuftragAnsichtLinks = New System.Windows.Forms.Button()
        Me.btn_AuftragAbbrechenLinks = New System.Windows.Forms.Button()
        Me.btn_Kunden = New System.Windows.Forms.Button()
        Me.Panel_NeuerArtikel = New System.Windows.Forms.Panel()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.panel_NAStueckliste = New System.Windows.Forms.Panel()
        Me.btn_SLallemontieren = New System.Windows.Forms.Button()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.btn_SLNeuePosition = New System.Windows.Forms.Button()
        Me.btn_SLeinszerlegen = New System.Windows.Forms.Button()
        Me.btn_SLeinsmontieren = New System.Windows.Forms.Button()
        Me.btn_SLPosLoeschen = New System.Windows.Forms.Button()
        Me.btn_SLPlus = New System.Windows.Forms.Button()
        Me.btn_SLMinus = New System.Windows.Forms.Button()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.ListView_Stueckliste = New System.Windows.Forms.ListView()
        Me.Panel_Bildbearbeitung = New System.Windows.Forms.Panel()
        Me.btn_quick2 = New System.Windows.Forms.Button()
        Me.btn_quick1 = New System.Windows.Forms.Button()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.TrackBar_Contrast = New System.Windows.Forms.TrackBar()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.TrackBar_Vignette = New System.Windows.Forms.TrackBar()
        Me.btn_BildNeuBerechnen = New System.Windows.Forms.Button()
        Me.btn_OriginalBildWiederherstellen = New System.Windows.Forms.Button()
        Me.btn_beschneiden2 = New System.Windows.Forms.Button()
        Me.btn_beschneiden3 = New System.Windows.Forms.Button()
        Me.btn_beschneiden1 = New System.Windows.Forms.Button()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.TrackBar_Helligkeit = New System.Windows.Forms.TrackBar()
        Me.btn_Bildbearbeitungabbrechen = New System.Windows.Forms.Button()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.lbl_bild3 = New System.Windows.Forms.Label()
        Me.btn_Bildverwenden4 = New System.Windows.Forms.Button()
        Me.lbl_bild2 = New System.Windows.Forms.Label()
        Me.btn_Bildverwenden3 = New System.Windows.Forms.Button()
        Me.lbl_bild1 = New System.Windows.Forms.Label()
        Me.btn_Bildverwenden2 = New System.Windows.Forms.Button()
        Me.lbl_Originalbild = New System.Windows.Forms.Label()
        Me.btn_BildverwendenOriginal = New System.Windows.Forms.Button()
        Me.PictureBox_Foto3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Foto2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Foto1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_FotoOriginal = New System.Windows.Forms.PictureBox()
        Me.ListBox_WG2 = New System.Windows.Forms.ListBox()
        Me.Panel_ArtikelUntereLeiste = New System.Windows.Forms.Panel()
        Me.btn_NApreise = New System.Windows.Forms.Button()
        Me.CheckBox_NASchnellverkauf = New System.Windows.Forms.CheckBox()
        Me.btn_NAFarbeAendern = New System.Windows.Forms.Button()
        Me.btn_NAShopbilderBearbeiten = New System.Windows.Forms.Button()
        Me.btn_NAStuecklisteBearbeiten = New System.Windows.Forms.Button()
        Me.btn_NASpeichern = New System.Windows.Forms.Button()
        Me.btn_NAAbbrechen = New System.Windows.Forms.Button()
        Me.TextBox_NAWG2 = New System.Windows.Forms.TextBox()
        Me.TextBox_NAOnlineFlag = New System.Windows.Forms.TextBox()
        Me.btn_WiedervorlageArtikel = New System.Windows.Forms.Button()
        Me.Panel_NAShopbilder = New System.Windows.Forms.Panel()
        Me.btn_Capture = New System.Windows.Forms.Button()
        Me.btn_FotoScannen = New System.Windows.Forms.Button()
        Me.btn_Bildbearbeiten = New System.Windows.Forms.Button()
        Me.btn_NABilderhochladen = New System.Windows.Forms.Button()
        Me.btn_NA_Bildloeschen = New System.Windows.Forms.Button()
        Me.PictureBox_NABildvorschau = New System.Windows.Forms.PictureBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.ListView_Shopbilder = New System.Windows.Forms.ListView()
        Me.lbl_BilderHinweis = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Panel_NAPreise = New System.Windows.Forms.Panel()
        Me.ListView_EKListe = New System.Windows.Forms.ListView()
        Me.btn_ErmittleEK = New System.Windows.Forms.Button()
        Me.lbl_SteuersatzNull = New System.Windows.Forms.Label()
        Me.btn_NAdummyaktualisieren = New System.Windows.Forms.Button()
        Me.CheckBox_NABruttoPreiseZeigen = New System.Windows.Forms.CheckBox()
        Me.lbl_NAKalkulation = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.TextBox_NAStaffel3 = New System.Windows.Forms.TextBox()
        Me.TextBox_NAStaffel2 = New System.Windows.Forms.TextBox()
        Me.TextBox_NAStaffel1 = New System.Windows.Forms.TextBox()
        Me.TextBox_NAPreis44 = New System.Windows.Forms.TextBox()
        Me.TextBox_NAPreis34 = New System.Windows.Forms.TextBox()
        Me.TextBox_NAPreis24 = New System.Windows.Forms.TextBox()
        Me.TextBox_NAPreis14 = New System.Windows.Forms.TextBox()
        Me.TextBox_NAPreis43 = New System.Windows.Forms.TextBox()
        Me.TextBox_NAPreis33 = New System.Windows.Forms.TextBox()
        Me.TextBox_NAPreis23 = New System.Windows.Forms.TextBox()
        Me.TextBox_NAPreis13 = New System.Windows.Forms.TextBox()
        Me.TextBox_NAEinkaufspreis = New System.Windows.Forms.TextBox()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.TextBox_NAPreis42 = New System.Windows.Forms.TextBox()
        Me.TextBox_NAPreis32 = New System.Windows.Forms.TextBox()
        Me.TextBox_NAPreis22 = New System.Windows.Forms.TextBox()
        Me.TextBox_NAPreis12 = New System.Windows.Forms.TextBox()
        Me.TextBox_NAPreis41 = New System.Windows.Forms.TextBox()
        Me.TextBox_NAPreis31 = New System.Windows.Forms.TextBox()
        Me.TextBox_NAPreis21 = New System.Windows.Forms.TextBox()
        Me.CheckBox_NAKeinRabatt = New System.Windows.Forms.CheckBox()
        Me.lbl_PG4 = New System.Windows.Forms.Label()
        Me.lbl_PG3 = New System.Windows.Forms.Label()
        Me.lbl_PG2 = New System.Windows.Forms.Label()
        Me.lbl_PG1 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.TextBox_NAPreis11 = New System.Windows.Forms.TextBox()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.lbl_NAStaffelpreisTitel = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.TextBox_NALieferzeit = New System.Windows.Forms.TextBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.TextBox_NAMindestbestellmenge = New System.Windows.Forms.TextBox()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.TextBox_NABestellnummer = New System.Windows.Forms.TextBox()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.ComboBox_NALieferant = New System.Windows.Forms.ComboBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Panel_NAgrau3 = New System.Windows.Forms.Panel()
        Me.checkbox_NAWebaktiv = New System.Windows.Forms.CheckBox()
        Me.TextBox_NAOnlineLagerstand = New System.Windows.Forms.TextBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.btn_NARTFloeschen = New System.Windows.Forms.Button()
        Me.ComboBox_NAEinheit = New System.Windows.Forms.ComboBox()
        Me.Panel_NAFarbe = New System.Windows.Forms.Panel()
        Me.TextBox_NAOnlineReihung = New System.Windows.Forms.TextBox()
        Me.btn_NAUnderline = New System.Windows.Forms.Button()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.btn_NAitalic = New System.Windows.Forms.Button()
        Me.Panel_NAgrau2 = New System.Windows.Forms.Panel()
        Me.btn_NABold = New System.Windows.Forms.Button()
        Me.checkbox_NAgesperrt = New System.Windows.Forms.CheckBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.ComboBox_NAWG1 = New System.Windows.Forms.ComboBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.CheckBox_NALagerartikel = New System.Windows.Forms.CheckBox()
        Me.TextBox_NAMindestlagerstand = New System.Windows.Forms.TextBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.TextBox_NALagerstand = New System.Windows.Forms.TextBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.TextBox_NAGewicht = New System.Windows.Forms.TextBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.PictureBox_ArtVonArtikeltext = New System.Windows.Forms.PictureBox()
        Me.Panel_NArundumArtikeltext = New System.Windows.Forms.Panel()
        Me.TextBox_Artikeltext = New System.Windows.Forms.TextBox()
        Me.btn_ShowWebkurztext = New System.Windows.Forms.Button()
        Me.RichTextBox_webkurztext = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox_webtext = New System.Windows.Forms.RichTextBox()
        Me.btn_ShowWebtext = New System.Windows.Forms.Button()
        Me.btn_ShowArtikelText = New System.Windows.Forms.Button()
        Me.Label_NAArtikeltext = New System.Windows.Forms.Label()
        Me.TextBox_NAGarantie = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.TextBox_NAEAN = New System.Windows.Forms.TextBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.TextBox_NAHerstellernummer = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.TextBox_NABezeichnung = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox_NAArtikelnummer = New System.Windows.Forms.TextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Panel_NAgrau1 = New System.Windows.Forms.Panel()
        Me.lbl_NAArtikelnummer = New System.Windows.Forms.Label()
        Me.lbl_ArtikelBearbeitenTitel = New System.Windows.Forms.Label()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ColorDialog2 = New System.Windows.Forms.ColorDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.Panel_PDFAnsicht = New System.Windows.Forms.Panel()
        Me.lbl_Ausgabedrucker = New System.Windows.Forms.Label()
        Me.lbl_PDFAnsichtUntertitel = New System.Windows.Forms.Label()
        Me.Panel_PDFWerkzeuge = New System.Windows.Forms.Panel()
        Me.CheckBox_Preisvorteilausblenden = New System.Windows.Forms.CheckBox()
        Me.CheckBox_DruckeFuss = New System.Windows.Forms.CheckBox()
        Me.CheckBox_DruckeKopf = New System.Windows.Forms.CheckBox()
        Me.btn_AuftragSpeichernLinks = New System.Windows.Forms.Button()
        Me.btn_PDFAufDesktop = New System.Windows.Forms.Button()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.btn_PDFAnsichtInstantLieferschein = New System.Windows.Forms.Button()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.ComboBox_PDFAnsichtExport = New System.Windows.Forms.ComboBox()
        Me.btn_PDFAnsichtExport = New System.Windows.Forms.Button()
        Me.btn_PDFAnsichtPDFAnzeigen = New System.Windows.Forms.Button()
        Me.btn_PDFAnsichtMailen = New System.Windows.Forms.Button()
        Me.btn_PDFAnsichtDrucken = New System.Windows.Forms.Button()
        Me.Panel_PDFRahmen = New System.Windows.Forms.Panel()
        Me.lbl_PDFAnsichttitel = New System.Windows.Forms.Label()
        Me.Timer_Upload = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStripEinzelNotiz = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotizLöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileSystemWatcherNotizen = New System.IO.FileSystemWatcher()
        Me.btn_Quicklinks = New System.Windows.Forms.Button()
        Me.ContextMenuQuicklinks = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem36 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem37 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_onlineshop = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_Mandant = New System.Windows.Forms.Label()
        Me.btn_ExterneSucheSchliessen = New System.Windows.Forms.Button()
        Me.btn_firmenuebersicht = New System.Windows.Forms.Button()
        Me.Panel_ExterneSuche = New System.Windows.Forms.Panel()
        Me.LBL_CSVErgebnisse = New System.Windows.Forms.Label()
        Me.Panel_RundUmExterneSucheListbox = New System.Windows.Forms.Panel()
        Me.ListView_ExterneSuche = New System.Windows.Forms.ListView()
        Me.Panel_TrennstrichExterneSuche = New System.Windows.Forms.Panel()
        Me.lbl_Titel_ExterneSuche = New System.Windows.Forms.Label()
        Me.PictureBox_WebCam = New System.Windows.Forms.PictureBox()
        Me.FileSystemWatcherExtern = New System.IO.FileSystemWatcher()
        Me.RichTextBox_Shophilfe = New System.Windows.Forms.RichTextBox()
        Me.Panel1.SuspendLayout()
        Me.Panel_Volltextsuche.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuTelSuche.SuspendLayout()
        Me.Panel_LinksOben.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel_RundUmListviewInPanel4.SuspendLayout()
        Me.Panel_Auftrag.SuspendLayout()
        Me.ContextMenuStripNeuerAuftrag.SuspendLayout()
        Me.Panel_rundumAuftragPositionenVorschau.SuspendLayout()
        Me.Panel_rundUmAuftragsListview.SuspendLayout()
        Me.ContextMenuAuftraege.SuspendLayout()
        Me.Panel_AuftragSortierungen.SuspendLayout()
        Me.Panel_AdresseVomAuftrag.SuspendLayout()
        Me.Panel_ganzunten.SuspendLayout()
        CType(Me.PictureBox1_ScreenResize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Kunden.SuspendLayout()
        Me.ContextMenuStripNeuerAuftragVonKunde.SuspendLayout()
        Me.Panel_KundenSortierungen.SuspendLayout()
        Me.Panel_rundUmKundenListview.SuspendLayout()
        Me.ContextMenuKunden.SuspendLayout()
        Me.Panel_rundumKundenUmsatzVorschau.SuspendLayout()
        Me.ContextMenuKundenVerkaufsPositionen.SuspendLayout()
        Me.Panel_AdresseVomKunden.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel_UmsatzSummenInPanel5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_HochrechnungInPanel5.SuspendLayout()
        Me.Panel_Heuer.SuspendLayout()
        Me.Panel_Vorjahr.SuspendLayout()
        Me.Panel_Artikel.SuspendLayout()
        Me.Panel_Artikelhistory.SuspendLayout()
        Me.ContextMenuStripArtikelHistory.SuspendLayout()
        Me.Panel_ArtikelSortierungen.SuspendLayout()
        Me.Panel_rundUmArtikelListview.SuspendLayout()
        Me.ContextMenuArtikel.SuspendLayout()
        Me.Panel_rundumArtikelInfos.SuspendLayout()
        CType(Me.PictureBox_ArtikelVorschauBild4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_ArtikelVorschauBild3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_ArtikelVorschauBild2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_ArtikelPreisVorschau.SuspendLayout()
        CType(Me.PictureBox_ArtikelVorschauBild1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Mailbox.SuspendLayout()
        Me.Panel_Emailversand.SuspendLayout()
        CType(Me.PictureBox_HeaderImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_rundumneueEmailText.SuspendLayout()
        Me.Panel_rundUmEmailListe.SuspendLayout()
        Me.ContextMenuMailbox.SuspendLayout()
        Me.Panel_RundUmEmailInhalt.SuspendLayout()
        CType(Me.PictureBox_Bueroklammer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Onlineshop.SuspendLayout()
        Me.Panel_Webseite.SuspendLayout()
        Me.Panel_Schnellverkauf.SuspendLayout()
        Me.Panel_Firmenuebersicht.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_UmUmsatzstatistiklistview.SuspendLayout()
        Me.ContextMenuFirmenUebersicht.SuspendLayout()
        Me.Panel_Wiedervorlage.SuspendLayout()
        Me.Panel_WiederVorlageUnten.SuspendLayout()
        Me.Panel_RundumWiederVorlageListview.SuspendLayout()
        Me.ContextMenuWiedervorlage.SuspendLayout()
        Me.Panel_Berichte.SuspendLayout()
        Me.Panel_Kassenbuch.SuspendLayout()
        Me.Panel_Kassenbuchtools.SuspendLayout()
        Me.Panel_RundumKassenbuch.SuspendLayout()
        Me.ContextMenuStripKassenbuch.SuspendLayout()
        Me.Panel_Lager.SuspendLayout()
        Me.Panel_Scanvorschau.SuspendLayout()
        CType(Me.PictureBox_Scanvorschau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_LagerZugangDetail.SuspendLayout()
        Me.Panel_Lieferscheinsuche.SuspendLayout()
        Me.ContextMenuStripLieferscheinsuche.SuspendLayout()
        Me.Panel_Lagerzugang.SuspendLayout()
        Me.Panel_Lagerlisten.SuspendLayout()
        Me.ContextMenuStripLagerListen.SuspendLayout()
        Me.Panel_Spezial.SuspendLayout()
        Me.ContextMenuStripNotizen.SuspendLayout()
        Me.Panel_TSE.SuspendLayout()
        Me.Panel_ExterneCSVListen.SuspendLayout()
        Me.Panel_KundenFunktion1.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_NeuerAuftrag.SuspendLayout()
        Me.Panel_LieferAdresseAuftragsbezogen.SuspendLayout()
        CType(Me.PictureBox_GoogleMapsA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_AddArtikelDetails.SuspendLayout()
        Me.ContextMenuPreis.SuspendLayout()
        Me.TabControl_Auftrag.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.ContextMenuSendungsVerfolgung.SuspendLayout()
        Me.Panel_NeuerAuftragOben.SuspendLayout()
        Me.Panel_RundUmLieferadresse.SuspendLayout()
        Me.Panel_RundUmRechnungsadresse.SuspendLayout()
        Me.Panel_RundUmAuftragsPositionen.SuspendLayout()
        Me.ContextMenuSchnelltasten.SuspendLayout()
        Me.Panel_NeuerKunde.SuspendLayout()
        CType(Me.PictureBox_GoogleMapsL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_GoogleMapsR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAdresseR.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel_NK_rundumRechnungsadresse.SuspendLayout()
        Me.PanelAdresseL.SuspendLayout()
        CType(Me.PictureBox_LieferAdrLoeschen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_AuftragsDatenLinks.SuspendLayout()
        Me.Panel_NeuerArtikel.SuspendLayout()
        Me.panel_NAStueckliste.SuspendLayout()
        Me.Panel_Bildbearbeitung.SuspendLayout()
        CType(Me.TrackBar_Contrast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar_Vignette, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar_Helligkeit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Foto3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Foto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Foto1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_FotoOriginal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_ArtikelUntereLeiste.SuspendLayout()
        Me.Panel_NAShopbilder.SuspendLayout()
        CType(Me.PictureBox_NABildvorschau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_NAPreise.SuspendLayout()
        CType(Me.PictureBox_ArtVonArtikeltext, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_NArundumArtikeltext.SuspendLayout()
        Me.Panel_PDFAnsicht.SuspendLayout()
        Me.Panel_PDFWerkzeuge.SuspendLayout()
        Me.ContextMenuStripEinzelNotiz.SuspendLayout()
        CType(Me.FileSystemWatcherNotizen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuQuicklinks.SuspendLayout()
        Me.Panel_ExterneSuche.SuspendLayout()
        Me.Panel_RundUmExterneSucheListbox.SuspendLayout()
        CType(Me.PictureBox_WebCam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileSystemWatcherExtern, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.lbl_OpenClosePanel1)
        Me.Panel1.Controls.Add(Me.btn_neuReparatur)
        Me.Panel1.Controls.Add(Me.btn_neuBestellung)
        Me.Panel1.Controls.Add(Me.btn_neuAuftragsbestaetigung)
        Me.Panel1.Controls.Add(Me.btn_neuGutschrift)
        Me.Panel1.Controls.Add(Me.btn_neuLieferschein)
        Me.Panel1.Controls.Add(Me.btn_neuAngebot)
        Me.Panel1.Controls.Add(Me.btn_neuRechnung)
        Me.Panel1.Controls.Add(Me.lbl_Panel1Untertitel)
        Me.Panel1.Controls.Add(Me.lbl_Panel1Titel)
        Me.Panel1.Location = New System.Drawing.Point(969, 865)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(705, 110)
        Me.Panel1.TabIndex = 0
        '
        'lbl_OpenClosePanel1
        '
        Me.lbl_OpenClosePanel1.ForeColor = System.Drawing.Color.Gray
        Me.lbl_OpenClosePanel1.Location = New System.Drawing.Point(640, 18)
        Me.lbl_OpenClosePanel1.Name = "lbl_OpenClosePanel1"
        Me.lbl_OpenClosePanel1.Size = New System.Drawing.Size(25, 25)
        Me.lbl_OpenClosePanel1.TabIndex = 23
        Me.lbl_OpenClosePanel1.Text = "▲"
        Me.lbl_OpenClosePanel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lbl_OpenClosePanel1, "Panel auf- oder zuklappen")
        '
        'btn_neuReparatur
        '
        Me.btn_neuReparatur.BackColor = System.Drawing.Color.White
        Me.btn_neuReparatur.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_neuReparatur.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_neuReparatur.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_neuReparatur.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_neuReparatur.Location = New System.Drawing.Point(590, 73)
        Me.btn_neuReparatur.Name = "btn_neuReparatur"
        Me.btn_neuReparatur.Size = New System.Drawing.Size(74, 33)
        Me.btn_neuReparatur.TabIndex = 21
        Me.btn_neuReparatur.TabStop = False
        Me.btn_neuReparatur.Text = "Reparatur"
        Me.ToolTip1.SetToolTip(Me.btn_neuReparatur, "einen neuen Reparaturauftrag erstellen")
        Me.btn_neuReparatur.UseVisualStyleBackColor = False
        '
        'btn_neuBestellung
        '
        Me.btn_neuBestellung.BackColor = System.Drawing.Color.White
        Me.btn_neuBestellung.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_neuBestellung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_neuBestellung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_neuBestellung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_neuBestellung.Location = New System.Drawing.Point(498, 73)
        Me.btn_neuBestellung.Name = "btn_neuBestellung"
        Me.btn_neuBestellung.Size = New System.Drawing.Size(86, 33)
        Me.btn_neuBestellung.TabIndex = 20
        Me.btn_neuBestellung.TabStop = False
        Me.btn_neuBestellung.Text = "Bestellung"
        Me.ToolTip1.SetToolTip(Me.btn_neuBestellung, "eine neue Lieferantenbestellung erstellen")
        Me.btn_neuBestellung.UseVisualStyleBackColor = False
        '
        'btn_neuAuftragsbestaetigung
        '
        Me.btn_neuAuftragsbestaetigung.BackColor = System.Drawing.Color.White
        Me.btn_neuAuftragsbestaetigung.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_neuAuftragsbestaetigung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_neuAuftragsbestaetigung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_neuAuftragsbestaetigung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_neuAuftragsbestaetigung.Location = New System.Drawing.Point(359, 73)
        Me.btn_neuAuftragsbestaetigung.Name = "btn_neuAuftragsbestaetigung"
        Me.btn_neuAuftragsbestaetigung.Size = New System.Drawing.Size(133, 33)
        Me.btn_neuAuftragsbestaetigung.TabIndex = 19
        Me.btn_neuAuftragsbestaetigung.TabStop = False
        Me.btn_neuAuftragsbestaetigung.Text = "Auftragsbestätigung"
        Me.ToolTip1.SetToolTip(Me.btn_neuAuftragsbestaetigung, "eine neue Auftragsbestätigung erstellen")
        Me.btn_neuAuftragsbestaetigung.UseVisualStyleBackColor = False
        '
        'btn_neuGutschrift
        '
        Me.btn_neuGutschrift.BackColor = System.Drawing.Color.White
        Me.btn_neuGutschrift.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_neuGutschrift.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_neuGutschrift.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_neuGutschrift.ForeColor = System.Drawing.Color.OrangeRed
        Me.btn_neuGutschrift.Location = New System.Drawing.Point(278, 73)
        Me.btn_neuGutschrift.Name = "btn_neuGutschrift"
        Me.btn_neuGutschrift.Size = New System.Drawing.Size(74, 33)
        Me.btn_neuGutschrift.TabIndex = 18
        Me.btn_neuGutschrift.TabStop = False
        Me.btn_neuGutschrift.Text = "Gutschrift"
        Me.ToolTip1.SetToolTip(Me.btn_neuGutschrift, "eine neue Gutschrift erstellen")
        Me.btn_neuGutschrift.UseVisualStyleBackColor = False
        '
        'btn_neuLieferschein
        '
        Me.btn_neuLieferschein.BackColor = System.Drawing.Color.White
        Me.btn_neuLieferschein.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_neuLieferschein.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_neuLieferschein.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_neuLieferschein.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_neuLieferschein.Location = New System.Drawing.Point(186, 73)
        Me.btn_neuLieferschein.Name = "btn_neuLieferschein"
        Me.btn_neuLieferschein.Size = New System.Drawing.Size(86, 33)
        Me.btn_neuLieferschein.TabIndex = 17
        Me.btn_neuLieferschein.TabStop = False
        Me.btn_neuLieferschein.Text = "Lieferschein"
        Me.ToolTip1.SetToolTip(Me.btn_neuLieferschein, "einen neuen Lieferschein erstellen")
        Me.btn_neuLieferschein.UseVisualStyleBackColor = False
        '
        'btn_neuAngebot
        '
        Me.btn_neuAngebot.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_neuAngebot.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_neuAngebot.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_neuAngebot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_neuAngebot.ForeColor = System.Drawing.Color.White
        Me.btn_neuAngebot.Location = New System.Drawing.Point(22, 73)
        Me.btn_neuAngebot.Name = "btn_neuAngebot"
        Me.btn_neuAngebot.Size = New System.Drawing.Size(73, 33)
        Me.btn_neuAngebot.TabIndex = 15
        Me.btn_neuAngebot.TabStop = False
        Me.btn_neuAngebot.Text = "Angebot"
        Me.ToolTip1.SetToolTip(Me.btn_neuAngebot, "ein neues Angebot erstellen")
        Me.btn_neuAngebot.UseVisualStyleBackColor = False
        '
        'btn_neuRechnung
        '
        Me.btn_neuRechnung.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_neuRechnung.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_neuRechnung.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_neuRechnung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_neuRechnung.ForeColor = System.Drawing.Color.White
        Me.btn_neuRechnung.Location = New System.Drawing.Point(101, 73)
        Me.btn_neuRechnung.Name = "btn_neuRechnung"
        Me.btn_neuRechnung.Size = New System.Drawing.Size(78, 33)
        Me.btn_neuRechnung.TabIndex = 16
        Me.btn_neuRechnung.TabStop = False
        Me.btn_neuRechnung.Text = "Rechnung"
        Me.ToolTip1.SetToolTip(Me.btn_neuRechnung, "eine neue Rechnung erstellen")
        Me.btn_neuRechnung.UseVisualStyleBackColor = False
        '
        'lbl_Panel1Untertitel
        '
        Me.lbl_Panel1Untertitel.AutoSize = True
        Me.lbl_Panel1Untertitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Panel1Untertitel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Panel1Untertitel.Location = New System.Drawing.Point(20, 50)
        Me.lbl_Panel1Untertitel.Name = "lbl_Panel1Untertitel"
        Me.lbl_Panel1Untertitel.Size = New System.Drawing.Size(230, 13)
        Me.lbl_Panel1Untertitel.TabIndex = 1
        Me.lbl_Panel1Untertitel.Text = "Starten Sie hier mit Ihrem neuen Kundenauftrag"
        '
        'lbl_Panel1Titel
        '
        Me.lbl_Panel1Titel.AutoSize = True
        Me.lbl_Panel1Titel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Panel1Titel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Panel1Titel.Location = New System.Drawing.Point(16, 14)
        Me.lbl_Panel1Titel.Name = "lbl_Panel1Titel"
        Me.lbl_Panel1Titel.Size = New System.Drawing.Size(183, 31)
        Me.lbl_Panel1Titel.TabIndex = 0
        Me.lbl_Panel1Titel.Text = "Neuer Auftrag"
        '
        'Panel_Volltextsuche
        '
        Me.Panel_Volltextsuche.BackColor = System.Drawing.Color.White
        Me.Panel_Volltextsuche.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Volltextsuche.Controls.Add(Me.PictureBox4)
        Me.Panel_Volltextsuche.Controls.Add(Me.ProgressBar_LadeAlles)
        Me.Panel_Volltextsuche.Controls.Add(Me.CheckBox_Detailsuche)
        Me.Panel_Volltextsuche.Controls.Add(Me.btn_einstellungen)
        Me.Panel_Volltextsuche.Controls.Add(Me.txt_Suche)
        Me.Panel_Volltextsuche.Location = New System.Drawing.Point(196, 0)
        Me.Panel_Volltextsuche.Name = "Panel_Volltextsuche"
        Me.Panel_Volltextsuche.Size = New System.Drawing.Size(747, 49)
        Me.Panel_Volltextsuche.TabIndex = 2
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.abbruch
        Me.PictureBox4.Location = New System.Drawing.Point(12, 14)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 66
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "Suche zurücksetzen")
        '
        'ProgressBar_LadeAlles
        '
        Me.ProgressBar_LadeAlles.ForeColor = System.Drawing.Color.Green
        Me.ProgressBar_LadeAlles.Location = New System.Drawing.Point(1, 45)
        Me.ProgressBar_LadeAlles.Name = "ProgressBar_LadeAlles"
        Me.ProgressBar_LadeAlles.Size = New System.Drawing.Size(747, 3)
        Me.ProgressBar_LadeAlles.TabIndex = 64
        Me.ProgressBar_LadeAlles.Value = 40
        Me.ProgressBar_LadeAlles.Visible = False
        '
        'CheckBox_Detailsuche
        '
        Me.CheckBox_Detailsuche.AutoSize = True
        Me.CheckBox_Detailsuche.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_Detailsuche.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_Detailsuche.Location = New System.Drawing.Point(485, 14)
        Me.CheckBox_Detailsuche.Name = "CheckBox_Detailsuche"
        Me.CheckBox_Detailsuche.Size = New System.Drawing.Size(163, 17)
        Me.CheckBox_Detailsuche.TabIndex = 0
        Me.CheckBox_Detailsuche.TabStop = False
        Me.CheckBox_Detailsuche.Text = "Detailsuche in den Positionen"
        Me.ToolTip1.SetToolTip(Me.CheckBox_Detailsuche, "aktivieren Sie diese Funktion um in den Auftragsdetails zu suchen (z.B. Seriennumme" & _
        "rn oder Artikeltexte)")
        Me.CheckBox_Detailsuche.UseVisualStyleBackColor = True
        Me.CheckBox_Detailsuche.Visible = False
        '
        'btn_einstellungen
        '
        Me.btn_einstellungen.BackColor = System.Drawing.Color.White
        Me.btn_einstellungen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_einstellungen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_einstellungen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_einstellungen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_einstellungen.Image = My.Resources.Resources.zahnrad
        Me.btn_einstellungen.Location = New System.Drawing.Point(702, 11)
        Me.btn_einstellungen.Name = "btn_einstellungen"
        Me.btn_einstellungen.Size = New System.Drawing.Size(32, 25)
        Me.btn_einstellungen.TabIndex = 0
        Me.btn_einstellungen.TabStop = False
        Me.btn_einstellungen.Text = " "
        Me.ToolTip1.SetToolTip(Me.btn_einstellungen, "Einstellungsmenü aufrufen")
        Me.btn_einstellungen.UseVisualStyleBackColor = False
        Me.btn_einstellungen.Visible = False
        '
        'txt_Suche
        '
        Me.txt_Suche.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txt_Suche.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txt_Suche.BackColor = System.Drawing.Color.White
        Me.txt_Suche.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_Suche.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Suche.ForeColor = System.Drawing.Color.Silver
        Me.txt_Suche.Location = New System.Drawing.Point(36, 13)
        Me.txt_Suche.MaxLength = 100
        Me.txt_Suche.Name = "txt_Suche"
        Me.txt_Suche.Size = New System.Drawing.Size(625, 19)
        Me.txt_Suche.TabIndex = 0
        Me.txt_Suche.TabStop = False
        Me.txt_Suche.Text = "Volltextsuche in Aufträgen, Kunden, Artikeln, Emails, Wiedervorlagen, Notizen und" & _
        " Seriennummern"
        Me.ToolTip1.SetToolTip(Me.txt_Suche, "Volltextsuche - geben Sie mindesten 3 Zeichen ein und bestätigen mit der ENTER T" & _
        "aste")
        '
        'ContextMenuTelSuche
        '
        Me.ContextMenuTelSuche.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4})
        Me.ContextMenuTelSuche.Name = "ContextMenuTelSuche"
        Me.ContextMenuTelSuche.Size = New System.Drawing.Size(135, 26)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(134, 22)
        Me.ToolStripMenuItem4.Text = "00:00 00000"
        '
        'Panel_LinksOben
        '
        Me.Panel_LinksOben.BackColor = System.Drawing.Color.White
        Me.Panel_LinksOben.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_LinksOben.Controls.Add(Me.lbl_Arbeitsbereich)
        Me.Panel_LinksOben.Controls.Add(Me.lbl_wlan)
        Me.Panel_LinksOben.Controls.Add(Me.PictureBox3)
        Me.Panel_LinksOben.Controls.Add(Me.Label4)
        Me.Panel_LinksOben.Controls.Add(Me.Label9)
        Me.Panel_LinksOben.Controls.Add(Me.Label6)
        Me.Panel_LinksOben.ForeColor = System.Drawing.Color.Black
        Me.Panel_LinksOben.Location = New System.Drawing.Point(0, 0)
        Me.Panel_LinksOben.Name = "Panel_LinksOben"
        Me.Panel_LinksOben.Size = New System.Drawing.Size(197, 883)
        Me.Panel_LinksOben.TabIndex = 3
        '
        'lbl_Arbeitsbereich
        '
        Me.lbl_Arbeitsbereich.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Arbeitsbereich.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Arbeitsbereich.Location = New System.Drawing.Point(23, 90)
        Me.lbl_Arbeitsbereich.Name = "lbl_Arbeitsbereich"
        Me.lbl_Arbeitsbereich.Size = New System.Drawing.Size(153, 15)
        Me.lbl_Arbeitsbereich.TabIndex = 4
        Me.lbl_Arbeitsbereich.Text = "Business-Software"
        Me.lbl_Arbeitsbereich.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_wlan
        '
        Me.lbl_wlan.AutoSize = True
        Me.lbl_wlan.BackColor = System.Drawing.Color.OrangeRed
        Me.lbl_wlan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_wlan.ForeColor = System.Drawing.Color.White
        Me.lbl_wlan.Location = New System.Drawing.Point(33, 32)
        Me.lbl_wlan.Name = "lbl_wlan"
        Me.lbl_wlan.Size = New System.Drawing.Size(131, 13)
        Me.lbl_wlan.TabIndex = 75
        Me.lbl_wlan.Text = "WLAN Verbindung instabil"
        Me.ToolTip1.SetToolTip(Me.lbl_wlan, "WLAN Verbindung zum Datenordner nicht empfohlen - es droht Datenverlust")
        Me.lbl_wlan.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.bonitlogo
        Me.PictureBox3.Location = New System.Drawing.Point(11, 8)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(178, 64)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 76
        Me.PictureBox3.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(96, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 16)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "ERP"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(131, 76)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 16)
        Me.Label9.TabIndex = 39
        Me.Label9.Text = "2 "
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(53, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "TorleVia"
        '
        'btn_Artikel
        '
        Me.btn_Artikel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_Artikel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_Artikel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Artikel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Artikel.ForeColor = System.Drawing.Color.Gray
        Me.btn_Artikel.Location = New System.Drawing.Point(0, 258)
        Me.btn_Artikel.Name = "btn_Artikel"
        Me.btn_Artikel.Size = New System.Drawing.Size(197, 49)
        Me.btn_Artikel.TabIndex = 4
        Me.btn_Artikel.Text = "   ARTIKEL"
        Me.btn_Artikel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Artikel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.btn_Artikel, "alle Artikel anzeigen")
        Me.btn_Artikel.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.btn_kaufen)
        Me.Panel3.Controls.Add(Me.btn_Lizenzaktivieren)
        Me.Panel3.Controls.Add(Me.lbl_LizenzSeriennummer)
        Me.Panel3.Controls.Add(Me.lbl_Programmversion)
        Me.Panel3.Controls.Add(Me.btn_neueFunktionen)
        Me.Panel3.Controls.Add(Me.btn_fernwartung)
        Me.Panel3.Controls.Add(Me.btn_handbuch)
        Me.Panel3.Controls.Add(Me.lbl_Panel3Untertitel)
        Me.Panel3.Controls.Add(Me.lbl_Panel3Titel)
        Me.Panel3.Controls.Add(Me.lbl_OpenClosePanel3)
        Me.Panel3.Location = New System.Drawing.Point(358, 669)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(709, 133)
        Me.Panel3.TabIndex = 7
        '
        'btn_kaufen
        '
        Me.btn_kaufen.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_kaufen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_kaufen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_kaufen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_kaufen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_kaufen.ForeColor = System.Drawing.Color.White
        Me.btn_kaufen.Location = New System.Drawing.Point(831, 74)
        Me.btn_kaufen.Name = "btn_kaufen"
        Me.btn_kaufen.Size = New System.Drawing.Size(131, 26)
        Me.btn_kaufen.TabIndex = 29
        Me.btn_kaufen.TabStop = False
        Me.btn_kaufen.Text = "Vollversion kaufen"
        Me.btn_kaufen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn_kaufen, "Vollversion kaufen")
        Me.btn_kaufen.UseVisualStyleBackColor = False
        Me.btn_kaufen.Visible = False
        '
        'btn_Lizenzaktivieren
        '
        Me.btn_Lizenzaktivieren.BackColor = System.Drawing.Color.OrangeRed
        Me.btn_Lizenzaktivieren.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_Lizenzaktivieren.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_Lizenzaktivieren.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Lizenzaktivieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Lizenzaktivieren.ForeColor = System.Drawing.Color.White
        Me.btn_Lizenzaktivieren.Location = New System.Drawing.Point(713, 74)
        Me.btn_Lizenzaktivieren.Name = "btn_Lizenzaktivieren"
        Me.btn_Lizenzaktivieren.Size = New System.Drawing.Size(112, 26)
        Me.btn_Lizenzaktivieren.TabIndex = 28
        Me.btn_Lizenzaktivieren.TabStop = False
        Me.btn_Lizenzaktivieren.Text = "Lizenz aktivieren"
        Me.btn_Lizenzaktivieren.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn_Lizenzaktivieren, "Lizenzcode eingeben und Lizenz aktivieren")
        Me.btn_Lizenzaktivieren.UseVisualStyleBackColor = False
        Me.btn_Lizenzaktivieren.Visible = False
        '
        'lbl_LizenzSeriennummer
        '
        Me.lbl_LizenzSeriennummer.AutoSize = True
        Me.lbl_LizenzSeriennummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_LizenzSeriennummer.ForeColor = System.Drawing.Color.Gray
        Me.lbl_LizenzSeriennummer.Location = New System.Drawing.Point(399, 76)
        Me.lbl_LizenzSeriennummer.Name = "lbl_LizenzSeriennummer"
        Me.lbl_LizenzSeriennummer.Size = New System.Drawing.Size(272, 31)
        Me.lbl_LizenzSeriennummer.TabIndex = 51
        Me.lbl_LizenzSeriennummer.Text = "00000-000000000-00"
        '
        'lbl_Programmversion
        '
        Me.lbl_Programmversion.AutoSize = True
        Me.lbl_Programmversion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Programmversion.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Programmversion.Location = New System.Drawing.Point(402, 63)
        Me.lbl_Programmversion.Name = "lbl_Programmversion"
        Me.lbl_Programmversion.Size = New System.Drawing.Size(234, 13)
        Me.lbl_Programmversion.TabIndex = 49
        Me.lbl_Programmversion.Text = "Version Network | 5 User | Shopmodul ""Domain"""
        '
        'btn_neueFunktionen
        '
        Me.btn_neueFunktionen.BackColor = System.Drawing.Color.White
        Me.btn_neueFunktionen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_neueFunktionen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_neueFunktionen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_neueFunktionen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_neueFunktionen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_neueFunktionen.Location = New System.Drawing.Point(251, 74)
        Me.btn_neueFunktionen.Name = "btn_neueFunktionen"
        Me.btn_neueFunktionen.Size = New System.Drawing.Size(132, 33)
        Me.btn_neueFunktionen.TabIndex = 27
        Me.btn_neueFunktionen.TabStop = False
        Me.btn_neueFunktionen.Text = "Programmupdate"
        Me.btn_neueFunktionen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn_neueFunktionen, "kostenloses Programmupdate durchführen")
        Me.btn_neueFunktionen.UseVisualStyleBackColor = False
        '
        'btn_fernwartung
        '
        Me.btn_fernwartung.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_fernwartung.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_fernwartung.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_fernwartung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_fernwartung.ForeColor = System.Drawing.Color.White
        Me.btn_fernwartung.Image = My.Resources.Resources.fernwartung_icon6
        Me.btn_fernwartung.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_fernwartung.Location = New System.Drawing.Point(132, 74)
        Me.btn_fernwartung.Name = "btn_fernwartung"
        Me.btn_fernwartung.Size = New System.Drawing.Size(112, 33)
        Me.btn_fernwartung.TabIndex = 26
        Me.btn_fernwartung.TabStop = False
        Me.btn_fernwartung.Text = "Fernwartung"
        Me.btn_fernwartung.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_fernwartung.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn_fernwartung, "Fernwartungstool aufrufen (eventuell kostenpflichtig)")
        Me.btn_fernwartung.UseVisualStyleBackColor = False
        '
        'btn_handbuch
        '
        Me.btn_handbuch.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_handbuch.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_handbuch.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_handbuch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_handbuch.ForeColor = System.Drawing.Color.White
        Me.btn_handbuch.Image = My.Resources.Resources.button_handbuch_gruenerhinergrund
        Me.btn_handbuch.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_handbuch.Location = New System.Drawing.Point(23, 74)
        Me.btn_handbuch.Name = "btn_handbuch"
        Me.btn_handbuch.Size = New System.Drawing.Size(102, 33)
        Me.btn_handbuch.TabIndex = 25
        Me.btn_handbuch.TabStop = False
        Me.btn_handbuch.Text = "Handbuch"
        Me.btn_handbuch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_handbuch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn_handbuch, "Online Handbuch im Internet öffnen")
        Me.btn_handbuch.UseVisualStyleBackColor = False
        '
        'lbl_Panel3Untertitel
        '
        Me.lbl_Panel3Untertitel.AutoSize = True
        Me.lbl_Panel3Untertitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Panel3Untertitel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Panel3Untertitel.Location = New System.Drawing.Point(20, 50)
        Me.lbl_Panel3Untertitel.Name = "lbl_Panel3Untertitel"
        Me.lbl_Panel3Untertitel.Size = New System.Drawing.Size(227, 13)
        Me.lbl_Panel3Untertitel.TabIndex = 39
        Me.lbl_Panel3Untertitel.Text = "Systemstatus, Handbuch und Supportoptionen"
        '
        'lbl_Panel3Titel
        '
        Me.lbl_Panel3Titel.AutoSize = True
        Me.lbl_Panel3Titel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Panel3Titel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Panel3Titel.Location = New System.Drawing.Point(16, 14)
        Me.lbl_Panel3Titel.Name = "lbl_Panel3Titel"
        Me.lbl_Panel3Titel.Size = New System.Drawing.Size(410, 31)
        Me.lbl_Panel3Titel.TabIndex = 38
        Me.lbl_Panel3Titel.Text = "Informationen und Unterstützung"
        '
        'lbl_OpenClosePanel3
        '
        Me.lbl_OpenClosePanel3.ForeColor = System.Drawing.Color.Gray
        Me.lbl_OpenClosePanel3.Location = New System.Drawing.Point(640, 18)
        Me.lbl_OpenClosePanel3.Name = "lbl_OpenClosePanel3"
        Me.lbl_OpenClosePanel3.Size = New System.Drawing.Size(25, 25)
        Me.lbl_OpenClosePanel3.TabIndex = 25
        Me.lbl_OpenClosePanel3.Text = "▲"
        Me.lbl_OpenClosePanel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lbl_OpenClosePanel3, "Panel auf- oder zuklappen")
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.Panel_RundUmListviewInPanel4)
        Me.Panel4.Controls.Add(Me.btn_panel4AufgabeStarten)
        Me.Panel4.Controls.Add(Me.lbl_Panel4Untertitel)
        Me.Panel4.Controls.Add(Me.lbl_Panel4Titel)
        Me.Panel4.Controls.Add(Me.lbl_OpenClosePanel4)
        Me.Panel4.Location = New System.Drawing.Point(468, 860)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(147, 164)
        Me.Panel4.TabIndex = 8
        '
        'Panel_RundUmListviewInPanel4
        '
        Me.Panel_RundUmListviewInPanel4.BackColor = System.Drawing.Color.White
        Me.Panel_RundUmListviewInPanel4.Controls.Add(Me.ListView_Panel4Aufgaben)
        Me.Panel_RundUmListviewInPanel4.Location = New System.Drawing.Point(23, 72)
        Me.Panel_RundUmListviewInPanel4.Name = "Panel_RundUmListviewInPanel4"
        Me.Panel_RundUmListviewInPanel4.Size = New System.Drawing.Size(634, 76)
        Me.Panel_RundUmListviewInPanel4.TabIndex = 51
        '
        'ListView_Panel4Aufgaben
        '
        Me.ListView_Panel4Aufgaben.BackColor = System.Drawing.Color.White
        Me.ListView_Panel4Aufgaben.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_Panel4Aufgaben.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_Panel4Aufgaben.FullRowSelect = True
        Me.ListView_Panel4Aufgaben.GridLines = True
        Me.ListView_Panel4Aufgaben.HideSelection = False
        Me.ListView_Panel4Aufgaben.Location = New System.Drawing.Point(8, 13)
        Me.ListView_Panel4Aufgaben.Name = "ListView_Panel4Aufgaben"
        Me.ListView_Panel4Aufgaben.ShowItemToolTips = True
        Me.ListView_Panel4Aufgaben.Size = New System.Drawing.Size(605, 40)
        Me.ListView_Panel4Aufgaben.TabIndex = 30
        Me.ListView_Panel4Aufgaben.TabStop = False
        Me.ListView_Panel4Aufgaben.UseCompatibleStateImageBehavior = False
    End Sub

End Class
