' Declares the Windows Forms controls for the article section of the main form as Friend
' WithEvents fields of the partial class frm_Hauptform: panels, buttons, text boxes, check boxes,
' a combo box, list views and a picture box. No instance is created here, so each field is Nothing
' until a control is assigned to it. Because of WithEvents, methods of this class can handle these
' controls' events with Handles clauses, and other code in the same assembly can reach the fields
' through Friend access.
Imports System.Threading.Thread
Imports System.Net.Mail

Partial Public Class frm_Hauptform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When a new control is assigned to a WithEvents field, Visual Basic detaches the
    ''' Handles-bound handlers from the old control and attaches them to the new one, so these
    ''' fields should be reassigned rather than bypassed.
    ''' </summary>
    Friend WithEvents Panel_NAFarbe As System.Windows.Forms.Panel
    Friend WithEvents btn_NAUnderline As System.Windows.Forms.Button
    Friend WithEvents btn_NAitalic As System.Windows.Forms.Button
    Friend WithEvents btn_NABold As System.Windows.Forms.Button
    Friend WithEvents btn_NARTFloeschen As System.Windows.Forms.Button
    ''' <summary>
    ''' This is a TextBox, so its Text is always a string, and any number read from it must be
    ''' parsed and checked first.
    ''' </summary>
    Friend WithEvents TextBox_NAOnlineLagerstand As System.Windows.Forms.TextBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents checkbox_NAWebaktiv As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_NAShopbilder As System.Windows.Forms.Panel
    ''' <summary>
    ''' The list view and the preview picture box below are separate fields, and nothing in this
    ''' class links a selection in one to what the other shows.
    ''' </summary>
    Friend WithEvents ListView_Shopbilder As System.Windows.Forms.ListView
    Friend WithEvents btn_NA_Bildloeschen As System.Windows.Forms.Button
    Friend WithEvents PictureBox_NABildvorschau As System.Windows.Forms.PictureBox
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Panel_NAgrau3 As System.Windows.Forms.Panel
    Friend WithEvents btn_NAStuecklisteBearbeiten As System.Windows.Forms.Button
    Friend WithEvents TextBox_NAEinkaufspreis As System.Windows.Forms.TextBox
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents TextBox_NAMindestbestellmenge As System.Windows.Forms.TextBox
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents TextBox_NABestellnummer As System.Windows.Forms.TextBox
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_NALieferant As System.Windows.Forms.ComboBox
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents TextBox_NALieferzeit As System.Windows.Forms.TextBox
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents btn_NAShopbilderBearbeiten As System.Windows.Forms.Button
    Friend WithEvents CheckBox_NASchnellverkauf As System.Windows.Forms.CheckBox
    Friend WithEvents btn_NAFarbeAendern As System.Windows.Forms.Button
    Friend WithEvents btn_NApreise As System.Windows.Forms.Button
    Friend WithEvents panel_NAStueckliste As System.Windows.Forms.Panel
    Friend WithEvents btn_SLeinsmontieren As System.Windows.Forms.Button
    Friend WithEvents btn_SLPosLoeschen As System.Windows.Forms.Button
    Friend WithEvents btn_SLPlus As System.Windows.Forms.Button
    Friend WithEvents btn_SLMinus As System.Windows.Forms.Button
    Friend WithEvents Label131 As System.Windows.Forms.Label
    ''' <summary>
    ''' The panel_NAStueckliste controls from here through btn_SLeinszerlegen are buttons around one
    ''' ListView, so each button's handler has to read or change ListView_Stueckliste.
    ''' </summary>
    Friend WithEvents ListView_Stueckliste As System.Windows.Forms.ListView
    Friend WithEvents btn_SLallemontieren As System.Windows.Forms.Button
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents btn_SLNeuePosition As System.Windows.Forms.Button
    Friend WithEvents btn_SLeinszerlegen As System.Windows.Forms.Button
    Friend WithEvents lbl_BilderHinweis As System.Windows.Forms.Label
    Friend WithEvents Panel_NAPreise As System.Windows.Forms.Panel
    Friend WithEvents lbl_NAStaffelpreisTitel As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The three TextBox_NAStaffel fields and TextBox_NAPreis44 hold only free text, so any values
    ''' read from them must be parsed individually.
    ''' </summary>
    Friend WithEvents TextBox_NAStaffel3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_NAStaffel2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_NAStaffel1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_NAPreis44 As System.Windows.Forms.TextBox
End Class
