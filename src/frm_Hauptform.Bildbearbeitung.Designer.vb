Partial Class frm_Hauptform
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl_bild1 As System.Windows.Forms.Label
    Friend WithEvents btn_Bildverwenden2 As System.Windows.Forms.Button
    Friend WithEvents lbl_Originalbild As System.Windows.Forms.Label
    Friend WithEvents btn_BildverwendenOriginal As System.Windows.Forms.Button
    Friend WithEvents PictureBox_Foto3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_Foto2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_Foto1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_FotoOriginal As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Bildbearbeitungabbrechen As System.Windows.Forms.Button
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents TrackBar_Helligkeit As System.Windows.Forms.TrackBar
    Friend WithEvents btn_beschneiden2 As System.Windows.Forms.Button
    Friend WithEvents btn_beschneiden3 As System.Windows.Forms.Button
    Friend WithEvents btn_beschneiden1 As System.Windows.Forms.Button
    Friend WithEvents btn_OriginalBildWiederherstellen As System.Windows.Forms.Button
    Friend WithEvents btn_BildNeuBerechnen As System.Windows.Forms.Button
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents TrackBar_Vignette As System.Windows.Forms.TrackBar
    Friend WithEvents ContextMenuFirmenUebersicht As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem34 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem35 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents TrackBar_Contrast As System.Windows.Forms.TrackBar
    Friend WithEvents btn_quick2 As System.Windows.Forms.Button
    Friend WithEvents btn_quick1 As System.Windows.Forms.Button
    Friend WithEvents btn_FotoScannen As System.Windows.Forms.Button
    Friend WithEvents btn_Capture As System.Windows.Forms.Button
    Friend WithEvents PictureBox_WebCam As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox_Artikeltext As System.Windows.Forms.TextBox
    Friend WithEvents ListView_EKListe As System.Windows.Forms.ListView
    Friend WithEvents btn_ErmittleEK As System.Windows.Forms.Button
    Friend WithEvents btn_Quicklinks As System.Windows.Forms.Button
    Friend WithEvents ContextMenuQuicklinks As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem36 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem37 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuWiedervorlage As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem38 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem39 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateTimePicker_Faelligkeit As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker_Intern As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn_alsLieferdatum As System.Windows.Forms.Button
    Friend WithEvents TextBox_AuftragFreifeld1 As System.Windows.Forms.TextBox
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents btn_Sendungsverfolgung As System.Windows.Forms.Button
    Friend WithEvents ContextMenuSendungsVerfolgung As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem40 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem41 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DPDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
