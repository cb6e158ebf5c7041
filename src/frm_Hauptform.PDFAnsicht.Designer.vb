Partial Class frm_Hauptform
    Inherits System.Windows.Forms.Form


    Friend WithEvents btn_NeueEmailBold As System.Windows.Forms.Button
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_Anlage2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Anlage1 As System.Windows.Forms.CheckBox
    Friend WithEvents Textbox_Anlage2 As System.Windows.Forms.TextBox
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents textbox_Anlage1 As System.Windows.Forms.TextBox
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents btn_InsertPlatzhalter As System.Windows.Forms.Button
    Friend WithEvents ComboBox_NeueEmailPlatzhalter As System.Windows.Forms.ComboBox
    Friend WithEvents btn_NeueEmailBildeinfuegen As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ColorDialog2 As System.Windows.Forms.ColorDialog
    Friend WithEvents btn_WiedervorlageKunde As System.Windows.Forms.Button
    Friend WithEvents btn_WiedervorlageAuftrag As System.Windows.Forms.Button
    Friend WithEvents btn_WiedervorlageArtikel As System.Windows.Forms.Button
    Friend WithEvents ListBox_PLZOrt As System.Windows.Forms.ListBox
    Friend WithEvents btn_addAnlage2 As System.Windows.Forms.Button
    Friend WithEvents btn_addAnlage1 As System.Windows.Forms.Button
    Friend WithEvents btn_WiedervorlageEmail As System.Windows.Forms.Button
    Friend WithEvents PictureBox_GoogleMapsA As PictureBox
    Friend WithEvents PictureBox_GoogleMapsL As PictureBox
    Friend WithEvents PictureBox_GoogleMapsR As PictureBox
    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents PictureBox_HeaderImage As PictureBox
    Friend WithEvents lgl_EmailGrafikOben As Label
    Friend WithEvents lbl_falscheSteuersaetze As Label
    Friend WithEvents RichTextBox_webtext As RichTextBox
    Friend WithEvents btn_ZeigeAufragsPos As Button
    Friend WithEvents btn_AuftragAnsichtLinks As Button
    Friend WithEvents btn_MailenImAuftrag As Button
    Friend WithEvents Panel_PDFAnsicht As Panel
    Friend WithEvents lbl_PDFAnsichttitel As Label
    Friend WithEvents Panel_PDFRahmen As Panel
    Friend WithEvents Panel_PDFWerkzeuge As Panel
    Friend WithEvents btn_PDFAnsichtPDFAnzeigen As Button
    Friend WithEvents btn_PDFAnsichtMailen As Button
    Friend WithEvents btn_PDFAnsichtDrucken As Button
    Friend WithEvents btn_PDFAnsichtExport As Button
    Friend WithEvents Label152 As Label
    Friend WithEvents ComboBox_PDFAnsichtExport As ComboBox
    Friend WithEvents Label154 As Label
    Friend WithEvents btn_PDFAnsichtInstantLieferschein As Button
    Friend WithEvents lbl_PDFAnsichtUntertitel As Label
    Friend WithEvents CheckBox_WVMitarbeiter As CheckBox
    Friend WithEvents CheckBox_WVKategorie As CheckBox
    Friend WithEvents Label148 As Label
    Friend WithEvents CheckBox_WVFaellig As CheckBox
    Friend WithEvents Panel_WiederVorlageUnten As Panel
    Friend WithEvents btn_WVloeschen As Button
End Class
