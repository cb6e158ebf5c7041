' Builds the settings form, releases its designer components on disposal, and keeps fields for CSV
' import data and the indexes of entries currently being edited.
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Web.Mail
Imports System.Security.Cryptography
Imports System.Math

Partial Public Class frm_Einstellungen
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Private QuickLinkIndex As Integer = 0
    Private CSVImportFile As String = ""

    Public GesamtImportZeilen As Integer = 0
    Public GesamtImportSpalten As Integer = 0
    ''' <summary>
    ''' New String(1, 1) gives upper bounds of 1, so the array starts as 2 by 2 rather than Nothing.
    ''' </summary>
    Public ImportDaten(,) As String = New String(1, 1) {}

    Private AktuellerUserInBearbeitung As Integer = 0
    Private EmailKontoInBearbeitung As Boolean = False
    Private AktuellerEmailKontoIndex As Integer = 0
    Private AktuellerWarenGruppenIndex As Integer = 0
    Private AktuellerNebenLeistungenIndex As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block runs the base disposal even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
