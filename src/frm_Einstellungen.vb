Imports System.Math
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.ApplicationServices
Imports IDEALSoftware
Imports System.IO.Compression

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_Einstellungen
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Holds the settings form's labels, buttons, text box, progress bar and check box as Friend
    ''' WithEvents fields of the designer-generated partial class, so methods in the class can
    ''' handle their events through Handles clauses. Each field is Nothing until a control is
    ''' assigned, and assigning a new control moves its Handles-bound handlers to that new object.
    ''' </summary>
    Friend WithEvents Label_Shop24Berechtigung As System.Windows.Forms.Label
    Friend WithEvents Label_Shop24Anleitung As System.Windows.Forms.Label
    Friend WithEvents Button_Shop24ArtLoeschen As System.Windows.Forms.Button
    Friend WithEvents Label5_shop24artlabel As System.Windows.Forms.Label
    Friend WithEvents TextBox_Shop24Artikelnummer As System.Windows.Forms.TextBox
    Friend WithEvents Button_Shop24JSONExport As System.Windows.Forms.Button
    ''' <summary>
    ''' Setting Value outside the Minimum to Maximum range throws ArgumentOutOfRangeException, so
    ''' progress values must be clamped first.
    ''' </summary>
    Friend WithEvents ProgressBar_Upload As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl_UploadFortschritt As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label_Sicherungspfad As System.Windows.Forms.Label
    Friend WithEvents Btn_SicherungspfadAendern As System.Windows.Forms.Button
    ''' <summary>
    ''' The Checked property gives the box's state as a Boolean.
    ''' </summary>
    Friend WithEvents CheckBox_AutomatischeSicherung As System.Windows.Forms.CheckBox

    'Neue Variablen

End Class
