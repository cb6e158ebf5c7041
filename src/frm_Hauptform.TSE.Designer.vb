Partial Class frm_Hauptform
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel_TSE As System.Windows.Forms.Panel
    Friend WithEvents Button_AktualisiereTSE As System.Windows.Forms.Button
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents TextBox_TSEErgebnis As System.Windows.Forms.TextBox
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents Button_TSEWebservice As System.Windows.Forms.Button
    Friend WithEvents Label_Lieferadresse As System.Windows.Forms.Label
    Friend WithEvents CheckBox_DruckeFuss As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_DruckeKopf As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Preisvorteilausblenden As System.Windows.Forms.CheckBox
    Friend WithEvents Label_StandardPreisNormalpreis As System.Windows.Forms.Label
    Friend WithEvents CheckBox_Vorjahresschnitt As System.Windows.Forms.CheckBox
    Friend WithEvents ContextMenuPreis As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BruttopreisUndSteuerEingebenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbl_AnzahlEmailsInListe As System.Windows.Forms.Label
    Friend WithEvents CheckBox_TelAutoformat As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_Kundenumsatz As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents NewsletterVersandToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileSystemWatcherExtern As System.IO.FileSystemWatcher
    Friend WithEvents RichTextBox_Shophilfe As System.Windows.Forms.RichTextBox
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents Label_Shopbestellnr As System.Windows.Forms.Label
    Friend WithEvents TextBox_Shopbestellnr As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_ArchiviertManuell As System.Windows.Forms.CheckBox
End Class
