Partial Public Class frm_Hauptform

    ''' <summary>
    ''' Where the mouse grabbed a note's title bar, relative to the note.
    ''' </summary>
    Private NotizGreifpunkt As Point

    ''' <summary>
    ''' Draws one note box per used Notiz(1..100) in Panel_Spezial and keeps its controls in
    ''' NotizControls(). A note counts as used when it has a title or a text. The Tag of every
    ''' control of a note holds its index in Notiz().
    ''' </summary>
    Private Sub ZeigeNotizen()
        Panel_Spezial.SuspendLayout()

        ' The notes file may be changed by other workstations.
        If FileSystemWatcherNotizen.Path <> TelreNo_DatenOrdner Then
            FileSystemWatcherNotizen.Filter = "notizen.erp2"
            FileSystemWatcherNotizen.Path = TelreNo_DatenOrdner
            FileSystemWatcherNotizen.EnableRaisingEvents = True
        End If

        ' Alte Notizen entfernen
        For i As Integer = 1 To 100
            If NotizControls(i).NotizPanel IsNot Nothing Then
                Panel_Spezial.Controls.Remove(NotizControls(i).NotizPanel)
                NotizControls(i).NotizPanel.Dispose()
            End If
        Next
        ReDim NotizControls(100)

        If CheckBox_automanordnen.Checked = True Then OrdneNotizenAn()

        For i As Integer = 1 To 100
            If Notiz(i).Titel = "" And Notiz(i).Notiz = "" Then Continue For

            With NotizControls(i)
                .NotizPanel = New Panel
                .NotizPanel.Tag = i
                .NotizPanel.Left = Notiz(i).links
                .NotizPanel.Top = Notiz(i).oben
                .NotizPanel.Width = NotitzHoehe
                .NotizPanel.Height = NotitzHoehe
                .NotizPanel.BackColor = Notiz(i).Farbe
                .NotizPanel.ContextMenuStrip = ContextMenuStripEinzelNotiz
                AddHandler .NotizPanel.MouseDown, AddressOf NotizPanel_MouseDown

                ' The title bar is the handle for moving the note; the title box leaves its right
                ' end free to grab.
                .TitelPanel = New Panel
                .TitelPanel.Tag = i
                .TitelPanel.Dock = DockStyle.Top
                .TitelPanel.Height = 24
                .TitelPanel.Cursor = Cursors.SizeAll
                .TitelPanel.ContextMenuStrip = ContextMenuStripEinzelNotiz
                AddHandler .TitelPanel.MouseDown, AddressOf NotizTitelPanel_MouseDown
                AddHandler .TitelPanel.MouseMove, AddressOf NotizTitelPanel_MouseMove
                AddHandler .TitelPanel.MouseUp, AddressOf NotizTitelPanel_MouseUp

                .Control_TextboxTitel = New TextBox
                .Control_TextboxTitel.Tag = i
                .Control_TextboxTitel.Left = 0
                .Control_TextboxTitel.Top = 2
                .Control_TextboxTitel.Width = NotitzHoehe - 36
                .Control_TextboxTitel.BorderStyle = BorderStyle.None
                .Control_TextboxTitel.BackColor = Notiz(i).Farbe
                .Control_TextboxTitel.Font = New Font("Microsoft Sans Serif", 9.0!, FontStyle.Bold)
                .Control_TextboxTitel.Text = Notiz(i).Titel
                AddHandler .Control_TextboxTitel.Leave, AddressOf NotizTextbox_Leave

                .Control_TextboxNotiz = New TextBox
                .Control_TextboxNotiz.Tag = i
                ' Placed, not docked: under Mono a docked multiline box stays one line high.
                .Control_TextboxNotiz.SetBounds(0, 24, NotitzHoehe, NotitzHoehe - 24)
                .Control_TextboxNotiz.Multiline = True
                .Control_TextboxNotiz.ScrollBars = ScrollBars.Vertical
                .Control_TextboxNotiz.BorderStyle = BorderStyle.None
                .Control_TextboxNotiz.BackColor = Notiz(i).Farbe
                .Control_TextboxNotiz.Text = Notiz(i).Notiz
                AddHandler .Control_TextboxNotiz.Leave, AddressOf NotizTextbox_Leave

                .TitelPanel.Controls.Add(.Control_TextboxTitel)
                .NotizPanel.Controls.Add(.Control_TextboxNotiz)
                .NotizPanel.Controls.Add(.TitelPanel)
                Panel_Spezial.Controls.Add(.NotizPanel)
                .NotizPanel.BringToFront()
            End With
        Next

        Panel_Spezial.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Sets links/oben of every used note to a grid below the notes header, row by row across the
    ''' width of Panel_Spezial.
    ''' </summary>
    Private Sub OrdneNotizenAn()
        Dim Abstand As Integer = 20
        Dim Spalten As Integer = Math.Max(1, (Panel_Spezial.Width - Abstand) \ (NotitzHoehe + Abstand))
        Dim n As Integer = 0
        For i As Integer = 1 To 100
            If Notiz(i).Titel = "" And Notiz(i).Notiz = "" Then Continue For
            Notiz(i).links = Abstand + (n Mod Spalten) * (NotitzHoehe + Abstand)
            Notiz(i).oben = Panel16_LeisteNotitzen.Bottom + Abstand + (n \ Spalten) * (NotitzHoehe + Abstand)
            n += 1
        Next
    End Sub

    Private Sub NotizTextbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim i As Integer = CInt(CType(sender, Control).Tag)
        Notiz(i).Titel = NotizControls(i).Control_TextboxTitel.Text
        Notiz(i).Notiz = NotizControls(i).Control_TextboxNotiz.Text
        SpeichereNotizen()
    End Sub

    Private Sub NotizTitelPanel_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        NotizPanel_MouseDown(sender, e)
        If e.Button = MouseButtons.Left Then NotizGreifpunkt = e.Location
    End Sub

    Private Sub NotizTitelPanel_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button <> MouseButtons.Left Then Return
        Dim NotizPanel As Panel = NotizControls(CInt(CType(sender, Control).Tag)).NotizPanel
        NotizPanel.Left += e.X - NotizGreifpunkt.X
        NotizPanel.Top += e.Y - NotizGreifpunkt.Y
    End Sub

    Private Sub NotizTitelPanel_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button <> MouseButtons.Left Then Return
        Dim i As Integer = CInt(CType(sender, Control).Tag)
        Notiz(i).links = NotizControls(i).NotizPanel.Left
        Notiz(i).oben = NotizControls(i).NotizPanel.Top
        SpeichereNotizen()
    End Sub

    ''' <summary>
    ''' When this program last wrote the notes file; the watcher skips its own writes.
    ''' </summary>
    Private NotizenGeschriebenAm As Date

    Private Sub SpeichereNotizen()
        NotizenGeschriebenAm = Now
        SchreibeNotizen()
    End Sub

    ''' <summary>
    ''' A new note in the first free slot, at the top left below the notes header.
    ''' </summary>
    Private Sub btn_NeueNotiz_Click(sender As Object, e As EventArgs) Handles btn_NeueNotiz.Click, NeueNotizToolStripMenuItem.Click
        For i As Integer = 1 To 100
            If Notiz(i).Titel = "" And Notiz(i).Notiz = "" Then
                Notiz(i).Titel = "Notiz " & i.ToString
                Notiz(i).Notiz = ""
                Notiz(i).Farbe = Color.Yellow
                Notiz(i).Ersteller = Mitarbeiter(AktuellerBenutzer).Name
                ' Staggered by slot, so that new notes do not cover each other.
                Notiz(i).links = 20 + 20 * (i Mod 10)
                Notiz(i).oben = Panel16_LeisteNotitzen.Bottom + 20 + 20 * (i Mod 10)
                SpeichereNotizen()
                ZeigeNotizen()
                NotizControls(i).Control_TextboxNotiz.Focus()
                Exit Sub
            End If
        Next
        MessageBox.Show("Es können höchstens 100 Notizen angelegt werden!", "Neue Notiz", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub CheckBox_automanordnen_Click(sender As Object, e As EventArgs) Handles CheckBox_automanordnen.Click
        My.Settings.NotizAutomatischAnordnen = CheckBox_automanordnen.Checked
        ZeigeNotizen()
    End Sub

    Private Sub CheckBox_grosseNotizen_Click(sender As Object, e As EventArgs) Handles CheckBox_grosseNotizen.Click
        My.Settings.GrosseNotizen = CheckBox_grosseNotizen.Checked
        If My.Settings.GrosseNotizen = True Then NotitzHoehe = 300 Else NotitzHoehe = 200
        ZeigeNotizen()
    End Sub

    ''' <summary>
    ''' Arranges all notes once and keeps their new places.
    ''' </summary>
    Private Sub AutomatischAnordnenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutomatischAnordnenToolStripMenuItem.Click, ToolStripMenuItem21.Click
        OrdneNotizenAn()
        SpeichereNotizen()
        ZeigeNotizen()
    End Sub

    ''' <summary>
    ''' Index in Notiz() of the note last pressed with the mouse, whose menu is open; under Mono
    ''' the menu's SourceControl is gone once an item is clicked.
    ''' </summary>
    Private NotizDesMenues As Integer

    Private Sub NotizPanel_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        NotizDesMenues = CInt(CType(sender, Control).Tag)
    End Sub

    Private Sub NotizLöschenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NotizLöschenToolStripMenuItem.Click
        Dim i As Integer = NotizDesMenues
        If i = 0 Then Exit Sub
        If MessageBox.Show("Soll die Notiz """ & Notiz(i).Titel & """ gelöscht werden?", "Notiz löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        ' Disposing a focused box raises its Leave, which would copy the old text back.
        RemoveHandler NotizControls(i).Control_TextboxTitel.Leave, AddressOf NotizTextbox_Leave
        RemoveHandler NotizControls(i).Control_TextboxNotiz.Leave, AddressOf NotizTextbox_Leave
        Notiz(i) = New NotizStruct
        SpeichereNotizen()
        ZeigeNotizen()
    End Sub

    ''' <summary>
    ''' The colour items carry their colour as BackColor.
    ''' </summary>
    Private Sub ToolStripMenuItem23_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem23.Click, ToolStripMenuItem24.Click, ToolStripMenuItem25.Click, ToolStripMenuItem26.Click
        Dim i As Integer = NotizDesMenues
        If i = 0 Then Exit Sub
        Notiz(i).Farbe = CType(sender, ToolStripMenuItem).BackColor
        SpeichereNotizen()
        ZeigeNotizen()
    End Sub

    ''' <summary>
    ''' Another workstation changed the notes file: the open notes are drawn again from it.
    ''' </summary>
    Private Sub FileSystemWatcherNotizen_Changed(sender As Object, e As System.IO.FileSystemEventArgs) Handles FileSystemWatcherNotizen.Changed
        If Now.Subtract(NotizenGeschriebenAm).TotalSeconds < 2 Then Exit Sub
        If Panel_Spezial.Visible = False Then Exit Sub
        LadeNotizen()
        ZeigeNotizen()
    End Sub

End Class
