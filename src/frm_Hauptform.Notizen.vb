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

        ' Alte Notizen entfernen
        For i As Integer = 1 To 100
            If NotizControls(i).ProjektonsPanel IsNot Nothing Then
                Panel_Spezial.Controls.Remove(NotizControls(i).ProjektonsPanel)
                NotizControls(i).ProjektonsPanel.Dispose()
            End If
        Next
        ReDim NotizControls(100)

        If CheckBox_automanordnen.Checked = True Then OrdneNotizenAn()

        For i As Integer = 1 To 100
            If Notiz(i).Titel = "" And Notiz(i).Notiz = "" Then Continue For

            With NotizControls(i)
                .ProjektonsPanel = New Panel
                .ProjektonsPanel.Tag = i
                .ProjektonsPanel.Left = Notiz(i).links
                .ProjektonsPanel.Top = Notiz(i).oben
                .ProjektonsPanel.Width = NotitzHoehe
                .ProjektonsPanel.Height = NotitzHoehe
                .ProjektonsPanel.BackColor = Notiz(i).Farbe
                .ProjektonsPanel.ContextMenuStrip = ContextMenuStripEinzelNotiz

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
                .Control_TextboxNotiz.Dock = DockStyle.Fill
                .Control_TextboxNotiz.Multiline = True
                .Control_TextboxNotiz.ScrollBars = ScrollBars.Vertical
                .Control_TextboxNotiz.BorderStyle = BorderStyle.None
                .Control_TextboxNotiz.BackColor = Notiz(i).Farbe
                .Control_TextboxNotiz.Text = Notiz(i).Notiz
                AddHandler .Control_TextboxNotiz.Leave, AddressOf NotizTextbox_Leave

                .TitelPanel.Controls.Add(.Control_TextboxTitel)
                ' Fill first, then Top: the docked controls are laid out in reverse order of adding.
                .ProjektonsPanel.Controls.Add(.Control_TextboxNotiz)
                .ProjektonsPanel.Controls.Add(.TitelPanel)
                Panel_Spezial.Controls.Add(.ProjektonsPanel)
                .ProjektonsPanel.BringToFront()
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
        SchreibeNotizen()
    End Sub

    Private Sub NotizTitelPanel_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then NotizGreifpunkt = e.Location
    End Sub

    Private Sub NotizTitelPanel_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button <> MouseButtons.Left Then Return
        Dim NotizPanel As Panel = NotizControls(CInt(CType(sender, Control).Tag)).ProjektonsPanel
        NotizPanel.Left += e.X - NotizGreifpunkt.X
        NotizPanel.Top += e.Y - NotizGreifpunkt.Y
    End Sub

    Private Sub NotizTitelPanel_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button <> MouseButtons.Left Then Return
        Dim i As Integer = CInt(CType(sender, Control).Tag)
        Notiz(i).links = NotizControls(i).ProjektonsPanel.Left
        Notiz(i).oben = NotizControls(i).ProjektonsPanel.Top
        SchreibeNotizen()
    End Sub

End Class
