Partial Class frm_Hauptform
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_WVneu As System.Windows.Forms.Button
    Friend WithEvents btn_WVerledigt As System.Windows.Forms.Button
    Friend WithEvents Panel_RundumWiederVorlageListview As System.Windows.Forms.Panel
    Friend WithEvents ListView_Wiedervorlage As System.Windows.Forms.ListView
    Friend WithEvents btn_WValle As System.Windows.Forms.Button
    Friend WithEvents btn_WVmonat As System.Windows.Forms.Button
    Friend WithEvents btn_WVNachestenMonat As System.Windows.Forms.Button
    Friend WithEvents btn_WVheute As System.Windows.Forms.Button
    Friend WithEvents TextBox_WVReferenz As System.Windows.Forms.TextBox
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_WVThema As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_WVText As System.Windows.Forms.TextBox
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents TextBox_WVTitel As System.Windows.Forms.TextBox
    Friend WithEvents lbl_wiedervorlageerstelltamvon As System.Windows.Forms.Label
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker_WVTermin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_WVErsteller As System.Windows.Forms.ComboBox
    Friend WithEvents btn_WVabbrechen As System.Windows.Forms.Button
    Friend WithEvents btn_WVSpeichern As System.Windows.Forms.Button
    Friend WithEvents btn_WVPlus7T As System.Windows.Forms.Button
    Friend WithEvents btn_WVPlus1W As System.Windows.Forms.Button
    Friend WithEvents btn_WVPlus1M As System.Windows.Forms.Button
    Friend WithEvents TextBox_NAOnlineFlag As System.Windows.Forms.TextBox
    Friend WithEvents btn_WVArchiv As System.Windows.Forms.Button
    Friend WithEvents btn_WVAlteLoeschen As System.Windows.Forms.Button
    Friend WithEvents btn_ReferenzAufrufen As System.Windows.Forms.Button
    Friend WithEvents btn_ShowWebkurztext As System.Windows.Forms.Button
    Friend WithEvents RichTextBox_webkurztext As System.Windows.Forms.RichTextBox
    Friend WithEvents WebBrowser_Shop As System.Windows.Forms.WebBrowser
    Friend WithEvents Panel_Webseite As System.Windows.Forms.Panel
    Friend WithEvents btn_OSReload As System.Windows.Forms.Button
    Friend WithEvents btn_OSDBUpload As System.Windows.Forms.Button
    Friend WithEvents Timer_Upload As System.Windows.Forms.Timer
    Friend WithEvents lbl_UploadFortschritt As System.Windows.Forms.Label
    Friend WithEvents ProgressBar_Upload As System.Windows.Forms.ProgressBar
    Friend WithEvents btn_AlleBilderHochladen As System.Windows.Forms.Button
    Friend WithEvents btn_BilderVonHeuteHochladen As System.Windows.Forms.Button
    Friend WithEvents btn_ShopStartseite As System.Windows.Forms.Button
    Friend WithEvents TextBox_NAWG2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_OSURL As System.Windows.Forms.Label
    Friend WithEvents btn_ZuAbrechnung As System.Windows.Forms.Button
    Friend WithEvents lbl_AndereZahlart As System.Windows.Forms.Label
    Friend WithEvents ComboBox_ZahlartAbschluss As System.Windows.Forms.ComboBox
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents lbl_KB_Kassenstand As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents RadioButton_KB_Tag As System.Windows.Forms.RadioButton

End Class
