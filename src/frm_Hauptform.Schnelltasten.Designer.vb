Partial Class frm_Hauptform
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox_Mahndatum1 As System.Windows.Forms.TextBox
    Friend WithEvents btn_SetMahnDatum1 As System.Windows.Forms.Button
    Friend WithEvents CheckBox_Mahnungdurchgefuehrt As System.Windows.Forms.CheckBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents lbl_IGTEXT As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker_Bezahldatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents btn_AuftragAbrechnenInAuftrag As System.Windows.Forms.Button
    Friend WithEvents btn_AuftragAbrechnenArchivieren As System.Windows.Forms.Button
    Friend WithEvents PictureBox1_ScreenResize As System.Windows.Forms.PictureBox
    Friend WithEvents btn_SchickeMailVonAuftragAus As System.Windows.Forms.Button
    Friend WithEvents ComboBox_Nebenleistungen As System.Windows.Forms.ComboBox
    Friend WithEvents Panel_AddArtikelDetails As System.Windows.Forms.Panel
    Friend WithEvents lbl_Versandpreis As System.Windows.Forms.Label
    Friend WithEvents TextBox_Versandpreis As System.Windows.Forms.TextBox
    Friend WithEvents btn_UIDpruefungImAuftrag As System.Windows.Forms.Button
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_FormularMahnung3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_FormularMahnung2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_FormularMahnung1 As System.Windows.Forms.ComboBox
    Friend WithEvents ContextMenuArtikel As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menue_Artikel_neu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menue_Artikel_bearbeiten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menue_Artikel_loeschen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menue_Artikel_zuAuftragHinzu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menue_Artikel_zuSchnellverkaufhinzu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArtikellisteAlsCSVSpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArtikellisteDruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_SVZahlung3 As System.Windows.Forms.Button
    Friend WithEvents btn_SVZahlung2 As System.Windows.Forms.Button
    Friend WithEvents btn_SVZahlung1 As System.Windows.Forms.Button
    Friend WithEvents lbl_ArtikeltextVorschau As System.Windows.Forms.Label
    Friend WithEvents ContextMenuSchnelltasten As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SchnelltasteEntfernenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FarbeÄndernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GrünToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlauToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GrauToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WeißToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerMahnung As System.Windows.Forms.Timer
    Friend WithEvents btn_addseriennummer As System.Windows.Forms.Button
    Friend WithEvents Panel_KundenFunktion1 As System.Windows.Forms.Panel
    Friend WithEvents RichTextBox_LieferadresseImAuftrag As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox_RechnungsadresseImAuftrag As System.Windows.Forms.RichTextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents btn_Schnelltastenautombefuellen As System.Windows.Forms.Button

End Class
