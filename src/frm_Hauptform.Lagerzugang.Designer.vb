Partial Class frm_Hauptform
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListView_Lieferscheinsuche As System.Windows.Forms.ListView
    Friend WithEvents btn_LieferscheinSucheStarten As System.Windows.Forms.Button
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Lieferscheinsuche As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox_LSSN As System.Windows.Forms.RichTextBox
    Friend WithEvents lbl_LSSN As System.Windows.Forms.Label
    Friend WithEvents lbl_LSLS As System.Windows.Forms.Label
    Friend WithEvents lbl_LieferscheinGefundenAnzahl As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStripLieferscheinsuche As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListBox_Lieferscheine As System.Windows.Forms.ListBox
    Friend WithEvents btn_LieferscheinScan As System.Windows.Forms.Button
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents ListView_Bestellungen As System.Windows.Forms.ListView
    Friend WithEvents ListView_LagerzugangPositionen As System.Windows.Forms.ListView
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker_Lieferscheindatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents TextBox_LagerzugangLieferscheinnummer As System.Windows.Forms.TextBox
    Friend WithEvents btn_LagerZubuchen As System.Windows.Forms.Button
    Friend WithEvents btn_BestellungArchivieren As System.Windows.Forms.Button
    Friend WithEvents btn_ZubuchungAbbrechnen As System.Windows.Forms.Button
    Friend WithEvents Panel_LagerZugangDetail As System.Windows.Forms.Panel
    Friend WithEvents btn_LagerzugangAbbrechen As System.Windows.Forms.Button
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents btn_LagerzugangOk As System.Windows.Forms.Button
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents TextBox_LagerZugangMenge As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_LagerZugangSN As System.Windows.Forms.TextBox
    Friend WithEvents lbl_LagerZugangArtikel As System.Windows.Forms.Label
    Friend WithEvents Panel_Scanvorschau As System.Windows.Forms.Panel
    Friend WithEvents lbl_ScanvorschauInfo As System.Windows.Forms.Label
    Friend WithEvents btn_Scanvorschauschliessen As System.Windows.Forms.Button
    Friend WithEvents PictureBox_Scanvorschau As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_ArtikelUntereLeiste As System.Windows.Forms.Panel
    Friend WithEvents Panel_KundeMaps As System.Windows.Forms.Panel
    Friend WithEvents btn_Lizenzaktivieren As System.Windows.Forms.Button
    Friend WithEvents btn_kaufen As System.Windows.Forms.Button
    Friend WithEvents Lbl_KundenDivider As System.Windows.Forms.Label
    Friend WithEvents Panel_BerichteUmVPE As System.Windows.Forms.Panel
    Friend WithEvents DateTimePicker_Berichte As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btn_Jahresbericht As System.Windows.Forms.Button
    Friend WithEvents btn_Monatsbericht As System.Windows.Forms.Button
    Friend WithEvents btn_Tagesbericht As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btn_RKSVPanelzumachen As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStripNotizen As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NeueNotizToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
