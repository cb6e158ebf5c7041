' Shows background shop-upload progress on the main form's label and progress bar, and mirrors it
' on the settings form while that form is visible. The upload side writes the three public fields;
' the ProgressChanged handler only reads them.
Imports System.Data.Odbc


Partial Public Class frm_Hauptform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Written by the upload code; the handler ignores ProgressChangedEventArgs and uses these
    ''' fields instead.
    ''' </summary>
    Public BGWShopMeldung As String
    Public BGWShopProgress As Integer
    Public BGWShopProgressMax As Integer

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Public Sub BGW_Shop_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs)
        lbl_UploadFortschritt.Text = BGWShopMeldung
        lbl_UploadFortschritt.Refresh()
        ' Maximum is set before Value because a ProgressBar rejects a Value above its current
        ' Maximum. For example, with an old Maximum of 30 and new values 50/40, setting Value
        ' first would throw.
        ProgressBar_Upload.Maximum = BGWShopProgressMax
        ProgressBar_Upload.Value = BGWShopProgress
        ' The settings form's controls are shown and updated only while it is visible.
        If frm_Einstellungen.Visible Then
            frm_Einstellungen.lbl_UploadFortschritt.Visible = True
            frm_Einstellungen.ProgressBar_Upload.Visible = True
            frm_Einstellungen.ProgressBar_Upload.Maximum = BGWShopProgressMax
            frm_Einstellungen.ProgressBar_Upload.Value = BGWShopProgress
            frm_Einstellungen.lbl_UploadFortschritt.Text = BGWShopMeldung
            frm_Einstellungen.lbl_UploadFortschritt.Refresh()
        End If
    End Sub

    Private Sub RichTextBox_AuftragsAdresse_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox_AuftragsAdresse.TextChanged

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block still runs the base Dispose if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
