Partial Class frm_Hauptform
    Inherits System.Windows.Forms.Form

    Friend WithEvents LöschenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AuftragslisteAlsCSVSpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KundenlisteDruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuKundenVerkaufsPositionen As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PositionenAlsCSVSpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PositionenDruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KundenverkaufshistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_PDFAufDesktop As System.Windows.Forms.Button
    Friend WithEvents Panel_Artikelhistory As System.Windows.Forms.Panel
    Friend WithEvents ListView_Artikelhistory As System.Windows.Forms.ListView
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btn_ArtikelhistorySchließen As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStripArtikelHistory As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox_MahnungLangtextDrucken As System.Windows.Forms.CheckBox
    Friend WithEvents btn_archivieren As System.Windows.Forms.Button
    Friend WithEvents lbl_Ausgabedrucker As System.Windows.Forms.Label
    Friend WithEvents btn_LLieferscheinsuche As System.Windows.Forms.Button
    Friend WithEvents btn_LInventur As System.Windows.Forms.Button
    Friend WithEvents btn_LBestellvorschlag As System.Windows.Forms.Button
    Friend WithEvents btn_Lagerzugang As System.Windows.Forms.Button
    Friend WithEvents btn_LBestellungerfassen As System.Windows.Forms.Button
    Friend WithEvents Panel_Lagerzugang As System.Windows.Forms.Panel
    Friend WithEvents Panel_Lagerlisten As System.Windows.Forms.Panel
    Friend WithEvents ListView_LagerListen As System.Windows.Forms.ListView
    Friend WithEvents Panel_Lieferscheinsuche As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStripLagerListen As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ListeDruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListeAlsCSVSpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStripKassenbuch As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LBL_Lagerwert As System.Windows.Forms.Label

End Class
