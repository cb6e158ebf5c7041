''' <summary>
''' Runs a one-time online licence extension. On first activation it loads the licence server page
''' for the serial prefix in WebBrowser1, and Timer1 serves as a timeout. The page's trimmed body
''' text, a single digit from 1 to 5, sets OnlineVerlaengert and OnlineVerlaengertWievielJahre. A
''' timeout or any other answer sets OnlineVerlaengert to False, and every path ends by closing the
''' form.
''' </summary>
Public Class frm_LizenzverlaengerungOnline
    ''' <summary>
    ''' Stops Activated from restarting the request each time the form regains focus.
    ''' </summary>
    Dim SchonEinmal As Boolean = False

    Private Sub frm_LizenzverlaengerungOnline_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If SchonEinmal = True Then
            Exit Sub
        End If
        SchonEinmal = True

        Label11.Text = "Verbindung zum Lizenzserver wird hergestellt ..."

        mdl_AllgemeineFunktionen.Warte(2.0)

        Timer1.Interval = 10000
        Timer1.Enabled = True

        WebBrowser1.Navigate("https://license.example/FlexXOnlineLizenzVerlaengerung.asp?sn=" & Programmseriennummer.Prefix5Stellig.ToString)
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' An interval of 10000 marks the first tick, so it is raised to 10001 and the next tick,
        ' about 10 seconds later, takes the timeout path.
        If Timer1.Interval = 10000 Then
            Timer1.Interval = 10001
            Label11.Text = "Der Verbindungsaufbau dauert etwas länger ..."
            Exit Sub
        End If

        Timer1.Enabled = False
        WebBrowser1.Stop()
        OnlineVerlaengert = False
        Label11.Text = "Lizenzserver wurde nicht erreicht ..."
        mdl_AllgemeineFunktionen.Warte(5.0)
        Me.Close()
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' Only an exact single digit after trimming counts: "3" gives 3 years, while "6" or an
        ' error page falls to the Else branch.
        Dim Antwort As String = Trim(WebBrowser1.Document.Body.InnerText)

        If Antwort = "1" Then
            OnlineVerlaengert = True
            OnlineVerlaengertWievielJahre = 1
            Label11.Text = "Lizenz wurde online um 1 Jahr verlängert ..."
        ElseIf Antwort = "2" Then
            OnlineVerlaengert = True
            OnlineVerlaengertWievielJahre = 2
            Label11.Text = "Lizenz wurde online um 2 Jahre verlängert ..."
        ElseIf Antwort = "3" Then
            OnlineVerlaengert = True
            OnlineVerlaengertWievielJahre = 3
            Label11.Text = "Lizenz wurde online um 3 Jahre verlängert ..."
        ElseIf Antwort = "4" Then
            OnlineVerlaengert = True
            OnlineVerlaengertWievielJahre = 4
            Label11.Text = "Lizenz wurde online um 4 Jahre verlängert ..."
        ElseIf Antwort = "5" Then
            OnlineVerlaengert = True
            OnlineVerlaengertWievielJahre = 5
            Label11.Text = "Lizenz wurde online um 5 Jahre verlängert ..."
        Else
            OnlineVerlaengert = False
            OnlineVerlaengertWievielJahre = 0
            Label11.Text = "Lizenz wurde nicht verlängert ..."
        End If

        mdl_AllgemeineFunktionen.Warte(4.0)

        On Error GoTo 0
        ' Stops the timer so that a pending tick cannot run the timeout path after a result was
        ' shown.
        Timer1.Enabled = False
        Me.Close()
    End Sub

End Class
