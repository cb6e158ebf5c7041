' sevMailActiveX.sevMail: Ersatz fuer das ActiveX-Steuerelement sevMail32.ocx (nur die
' Umwandlungen, die das Programm aufruft):
' - HTM2Text: HTML zu reinem Text (Tags entfernt, Entities aufgeloest, <br> und Absaetze als Zeilenumbruch)
' - RTF2HTM: RTF ueber eine RichTextBox gelesen, als einfache HTML-Absaetze (<p>...</p>), fett,
'   kursiv und unterstrichen als <b>, <i>, <u>
Namespace sevMailActiveX

    Public Class sevMail

        Public Function HTM2Text(ByVal HTML As String) As String
            Dim Text As String = If(HTML, "")
            Text = System.Text.RegularExpressions.Regex.Replace(Text, "<(script|style|head)\b.*?</\1\s*>", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Singleline)
            ' Zeilenumbrueche im Quelltext zaehlen in HTML als Leerzeichen
            Text = System.Text.RegularExpressions.Regex.Replace(Text, "\s+", " ")
            Text = System.Text.RegularExpressions.Regex.Replace(Text, "<br\s*/?>", vbCrLf, System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            Text = System.Text.RegularExpressions.Regex.Replace(Text, "</(p|div)\s*>", vbCrLf, System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            Text = System.Text.RegularExpressions.Regex.Replace(Text, "<[^>]*>", "")
            Text = System.Net.WebUtility.HtmlDecode(Text)
            Return System.Text.RegularExpressions.Regex.Replace(Text, " *\r\n *", vbCrLf).Trim()
        End Function

        ' Die beiden weiteren Argumente (vom Programm immer False und "") werden nicht ausgewertet.
        Public Function RTF2HTM(ByVal RTF As String, ByVal Option1 As Boolean, ByVal Option2 As String) As String
            Dim HTML As New System.Text.StringBuilder
            Using rtb As New System.Windows.Forms.RichTextBox
                If RTF.TrimStart().StartsWith("{\rtf") Then rtb.Rtf = RTF Else rtb.Text = RTF
                Dim Text As String = rtb.Text.Replace(vbCr, "").TrimEnd(CChar(vbLf))
                Dim Fett As Boolean = False, Kursiv As Boolean = False, Unterstrichen As Boolean = False
                HTML.Append("<p>")
                For i As Integer = 0 To Text.Length - 1
                    Dim Zeichen As Char = Text(i)
                    If Zeichen = vbLf Then
                        If Unterstrichen Then HTML.Append("</u>")
                        If Kursiv Then HTML.Append("</i>")
                        If Fett Then HTML.Append("</b>")
                        Fett = False : Kursiv = False : Unterstrichen = False
                        HTML.Append("</p>" & vbCrLf & "<p>")
                        Continue For
                    End If
                    rtb.Select(i, 1)
                    Dim Schrift As System.Drawing.Font = rtb.SelectionFont
                    Dim NeuFett As Boolean = Schrift IsNot Nothing AndAlso Schrift.Bold
                    Dim NeuKursiv As Boolean = Schrift IsNot Nothing AndAlso Schrift.Italic
                    Dim NeuUnterstrichen As Boolean = Schrift IsNot Nothing AndAlso Schrift.Underline
                    If NeuFett <> Fett Or NeuKursiv <> Kursiv Or NeuUnterstrichen <> Unterstrichen Then
                        If Unterstrichen Then HTML.Append("</u>")
                        If Kursiv Then HTML.Append("</i>")
                        If Fett Then HTML.Append("</b>")
                        Fett = NeuFett : Kursiv = NeuKursiv : Unterstrichen = NeuUnterstrichen
                        If Fett Then HTML.Append("<b>")
                        If Kursiv Then HTML.Append("<i>")
                        If Unterstrichen Then HTML.Append("<u>")
                    End If
                    HTML.Append(System.Net.WebUtility.HtmlEncode(Zeichen.ToString))
                Next
                If Unterstrichen Then HTML.Append("</u>")
                If Kursiv Then HTML.Append("</i>")
                If Fett Then HTML.Append("</b>")
                HTML.Append("</p>")
            End Using
            Return HTML.ToString
        End Function

    End Class

End Namespace
