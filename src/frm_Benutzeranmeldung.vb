''' <summary>
''' Login dialog that fills the user list from the shared Mitarbeiter table and matches the chosen
''' name and typed code against entries 1 to 100. On a match it stores the index in
''' AktuellerBenutzer, remembers the name in My.Settings and closes. Each key press repeats the
''' check, so the password-change link shows only while name and code match.
''' </summary>
Public Class frm_Benutzeranmeldung
    Private Sub frm_Benutzeranmeldung_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim StandardcodeVorhanden As Boolean
        Link_Passwortaendern.Visible = False


        ComboBox_Benutzer.Items.Clear()
        Dim i As Integer
        ' The list stops at the first empty name, so names after a gap are not offered.
        For i = 1 To 100
            If Mitarbeiter(i).Name <> "" Then
                ComboBox_Benutzer.Items.Add(Mitarbeiter(i).Name)
                If Mitarbeiter(i).Code = "100" Then StandardcodeVorhanden = True
            Else
                Exit For
            End If
        Next


        ' Preselects the last name saved by a successful login.
        ComboBox_Benutzer.Text = My.Settings.ZuletztAngemeldeterUser

        Textbox_Passwort.Focus()
    End Sub

    Private Sub btn_SpeichereUserName_Click(sender As Object, e As EventArgs) Handles btn_SpeichereUserName.Click
        If Textbox_Passwort.Text = "" Then Exit Sub
        ' Reset first so a failed match leaves 0, which means no user because entries start at
        ' index 1.
        AktuellerBenutzer = 0
        For Mitarbeiter_idx As Integer = 1 To 100
            If Mitarbeiter(Mitarbeiter_idx).Code = Textbox_Passwort.Text And Mitarbeiter(Mitarbeiter_idx).Name = ComboBox_Benutzer.Text Then
                AktuellerBenutzer = Mitarbeiter_idx
                Exit For
            End If
        Next
        If AktuellerBenutzer <> 0 Then
            My.Settings.ZuletztAngemeldeterUser = ComboBox_Benutzer.Text
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Ends the whole application rather than only closing this dialog.
    ''' </summary>
    Private Sub btn_ArtikelLoeschen_Click(sender As Object, e As EventArgs) Handles btn_ArtikelLoeschen.Click
        End
    End Sub

    Private Sub Textbox_Passwort_KeyUp(sender As Object, e As KeyEventArgs) Handles Textbox_Passwort.KeyUp
        Link_Passwortaendern.Visible = False
        For Mitarbeiter_idx As Integer = 1 To 100
            If Mitarbeiter(Mitarbeiter_idx).Code = Textbox_Passwort.Text And Mitarbeiter(Mitarbeiter_idx).Name = ComboBox_Benutzer.Text Then
                AktuellerBenutzer = Mitarbeiter_idx
                Link_Passwortaendern.Visible = True
                Exit For
            End If
        Next
        ' Enter runs the same check as the button, so a match also closes the form.
        If e.KeyCode = Keys.Enter Then btn_SpeichereUserName_Click(sender, e)
    End Sub

    Private Sub ComboBox_Benutzer_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_Benutzer.LostFocus
        ' Clears the code so a code typed for one name is not kept for another.
        Textbox_Passwort.Text = ""
        Link_Passwortaendern.Visible = False
    End Sub

    Private Sub Textbox_Passwort_TextChanged(sender As Object, e As EventArgs) Handles Textbox_Passwort.TextChanged
    End Sub

    Private Sub Link_Passwortaendern_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Link_Passwortaendern.LinkClicked
        Dim NeuesPasswort As String = InputBox("Geben Sie Ihr neues Passwort ein:", "Passwort ändern")
        If Trim(NeuesPasswort) = "" Then
            MessageBox.Show("Ihr Passwort wurde nicht geändert!", "Änderung abgebrochen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Dim Gefunden As Boolean = False
        For i As Integer = 1 To 100
            ' The old code is still in the text box, so it identifies the entry to change.
            If Mitarbeiter(i).Code = Textbox_Passwort.Text And Mitarbeiter(i).Name = ComboBox_Benutzer.Text Then
                Mitarbeiter(i).Code = NeuesPasswort
                Gefunden = True
                Exit For
            End If
        Next
        If Not Gefunden Then
            MessageBox.Show("Ihr Passwort wurde nicht geändert!", "Änderung abgebrochen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Link_Passwortaendern.Visible = False
            Return
        End If
        SpeichereMitarbeiter()
    End Sub

End Class
