Partial Class frm_Hauptform
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel_Firmenuebersicht As System.Windows.Forms.Panel
    Friend WithEvents lbl_firmenuebersichtTitel As System.Windows.Forms.Label
    Friend WithEvents Panel_Wiedervorlage As System.Windows.Forms.Panel
    Friend WithEvents lbl_WiedervorlageTitel As System.Windows.Forms.Label
    Friend WithEvents Panel_Berichte As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Panel_Kassenbuch As System.Windows.Forms.Panel
    Friend WithEvents lbl_KassenbuchTitel As System.Windows.Forms.Label
    Friend WithEvents Panel_Lager As System.Windows.Forms.Panel
    Friend WithEvents lbl_LagerTitel As System.Windows.Forms.Label
    Friend WithEvents Panel_Spezial As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel_NeuerAuftrag As System.Windows.Forms.Panel
    Friend WithEvents lbl_neuerauftragTitel As System.Windows.Forms.Label
    Friend WithEvents btn_auftragabbrechen As System.Windows.Forms.Button
    Friend WithEvents btn_etikettendrucken As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_LadeAlles As System.Windows.Forms.ProgressBar
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_KundeSchnellverkauf As System.Windows.Forms.Button
    Friend WithEvents btn_KundeAuftrag As System.Windows.Forms.Button
    Friend WithEvents lbl_jahre As System.Windows.Forms.Label
    Friend WithEvents ComboBox_FUE_AnzahlJahre As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_bisjahr As System.Windows.Forms.Label
    Friend WithEvents ComboBox_FUE_Jahr As System.Windows.Forms.ComboBox
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents btn_ChartsAktualisieren As System.Windows.Forms.Button
    Friend WithEvents Panel_UmUmsatzstatistiklistview As System.Windows.Forms.Panel
    Friend WithEvents ListView_Umsatzstatistik As System.Windows.Forms.ListView
    Friend WithEvents lbl_UmsatzstatistikUnterTitel As System.Windows.Forms.Label
    Friend WithEvents lbl_UmsatzstatistikTitel As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_FUE_Art As System.Windows.Forms.ComboBox
    Friend WithEvents btn_Panel5Aktualisieren As System.Windows.Forms.Button
    Friend WithEvents CheckBox_BeschriftungAusblenden As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_zwabl As System.Windows.Forms.Label
    Friend WithEvents lbl_wlan As System.Windows.Forms.Label
    Friend WithEvents btn_KundenInAuftragUebernehmen As System.Windows.Forms.Button
    Friend WithEvents ComboBox_Warengruppe As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents PictureBox_ArtikelVorschauBild4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_ArtikelVorschauBild3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_ArtikelVorschauBild2 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_TelefonNummerGross As System.Windows.Forms.Label
    Friend WithEvents Panel_TrennerFirmenuebersicht2 As System.Windows.Forms.Panel
    Friend WithEvents Panel_TrennerFirmenuebersicht1 As System.Windows.Forms.Panel
    Friend WithEvents DateTimePicker_Lieferdatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Bestellreferenz As System.Windows.Forms.ComboBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Bearbeiter As System.Windows.Forms.ComboBox

End Class
