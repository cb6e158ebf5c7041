Public Class Frm_WebbrowserFormular

    ''' <summary>
    ''' Each ShowDialog makes the form visible again, so every call sends the current
    ''' GlobalRegistUrl (Load would run only once for the default instance).
    ''' </summary>
    Private Sub Frm_WebbrowserFormular_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible = False Then Exit Sub
        Timer1.Enabled = True
        WebBrowser1.Navigate(GlobalRegistUrl)
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Timer1.Enabled = False
        Me.Close()
    End Sub

    ' Ohne Antwort (oder ohne Browser-Engine, z.B. unter Mono) schließt das Fenster nach der Wartezeit.
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        WebBrowser1.Stop()
        Me.Close()
    End Sub

End Class
