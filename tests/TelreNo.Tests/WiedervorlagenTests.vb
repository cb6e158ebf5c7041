' Wiedervorlagen und Notizen über die Handler des Hauptfensters.
Public Class WiedervorlagenTests
    Inherits HauptfensterTests

    ' Legt über den Editor eine Wiedervorlage an.
    Private Sub Lege(Titel As String, Faellig As Date, Optional Kategorie As String = "", Optional Referenz As String = "")
        ' Clicks through to an empty editor, fills title, category, reference and due date, and
        ' saves through the save button's own handler.
        Testumgebung.Klicke(F.btn_wiedervorlage)
        Testumgebung.Klicke(F.btn_WVneu)
        F.TextBox_WVTitel.Text = Titel
        F.ComboBox_WVThema.Text = Kategorie
        F.TextBox_WVReferenz.Text = Referenz
        F.DateTimePicker_WVTermin.Value = Faellig
        Testumgebung.Klicke(F.btn_WVSpeichern)
    End Sub

    Private Function Zeile(Titel As String) As ListViewItem
        ' Column 1 holds the title, and the item text holds the due date as dd.MM.yyyy. Returns
        ' Nothing when the title is not listed in the range currently shown.
        Return F.ListView_Wiedervorlage.Items.Cast(Of ListViewItem).FirstOrDefault(Function(l) l.SubItems(1).Text = Titel)
    End Function

    Private Function Gespeichert(Titel As String) As WiedervorlagenStruct
        ' Reloads every entry with the "alle" range so the check sees what was stored, not what
        ' the list shows. Single fails both when the title is missing and when it occurs twice
        ' among the first MaxWiedervorlagenGeladen + 1 entries.
        LadeWiedervorlagen("", "alle", 1)
        Return Wiedervorlagen.Take(MaxWiedervorlagenGeladen + 1).Single(Function(w) w.Titel = Titel)
    End Function

    <Test>
    Public Sub Zeitraeume_ZeigenJeweilsDieFaelligen()
        Dim Heute As String = Testumgebung.NeueKennung("WVL-")
        Dim Naechster As String = Testumgebung.NeueKennung("WVL-")
        ' Now.AddMonths(1) always falls in the next calendar month, e.g. 31 January gives the end
        ' of February. So one entry belongs only to this month and the other only to the next.
        Lege(Heute, Now)
        Lege(Naechster, Now.AddMonths(1))

        Testumgebung.Klicke(F.btn_WVheute)
        Assert.IsNotNull(Zeile(Heute))
        Assert.IsNull(Zeile(Naechster))
        Testumgebung.Klicke(F.btn_WVmonat)
        Assert.IsNotNull(Zeile(Heute))
        Assert.IsNull(Zeile(Naechster))
        Testumgebung.Klicke(F.btn_WVNachestenMonat)
        Assert.IsNull(Zeile(Heute))
        Assert.IsNotNull(Zeile(Naechster))
        ' The button of the active range is expected to be shown green.
        Assert.AreEqual(F.btn_WVNachestenMonat.BackColor, Farbe_ButtonsGruen)
        Testumgebung.Klicke(F.btn_WValle)
        Assert.IsNotNull(Zeile(Heute))
        Assert.IsNotNull(Zeile(Naechster))
        Assert.AreEqual(Now.ToString("dd.MM.yyyy"), Zeile(Heute).Text)

        ' Sortierung nach Kategorie bleibt in den Einstellungen und lädt den Zeitraum neu.
        Testumgebung.Klicke(F.CheckBox_WVKategorie)
        ' Clicking the category box is expected to store sort order 2 in the settings and leave
        ' only that box checked.
        Assert.AreEqual(2, Testumgebung.Einstellungen.WiederVorlageSortierung)
        Assert.IsTrue(F.CheckBox_WVKategorie.Checked And Not F.CheckBox_WVFaellig.Checked)
        Assert.IsNotNull(Zeile(Naechster))
        ' Switches sorting back to due date so later tests do not start with the category order
        ' stored.
        Testumgebung.Klicke(F.CheckBox_WVFaellig)
    End Sub

    <Test>
    Public Sub Verschieben_ErledigtUndArchiv()
        ' The apostrophe checks that the title comes back unchanged and not with a doubled quote.
        Dim Titel As String = Testumgebung.NeueKennung("WVL-") & " O'Brien"
        Lege(Titel, Now)
        Testumgebung.Klicke(F.btn_WValle)
        ' Selecting the row loads the entry into the editor.
        Zeile(Titel).Selected = True
        Assert.AreEqual(Titel, F.TextBox_WVTitel.Text, "Hochkomma bleibt einfach")

        ' Plus seven days counts from today; plus one month then counts from the stored due date.
        ' For example, on the 10th this gives the 17th, then the 17th of next month.
        Testumgebung.Klicke(F.btn_WVPlus7T)
        Assert.AreEqual(Now.Date.AddDays(7), Gespeichert(Titel).FaelligkeitAlsDatum)
        Assert.AreEqual(Now.Date.AddDays(7).ToString("dd.MM.yyyy"), Gespeichert(Titel).Faelligkeit)
        Testumgebung.Klicke(F.btn_WValle)
        Zeile(Titel).Selected = True
        Testumgebung.Klicke(F.btn_WVPlus1M)
        Assert.AreEqual(Now.Date.AddDays(7).AddMonths(1), Gespeichert(Titel).FaelligkeitAlsDatum)
        ' Gespeichert has just reloaded Wiedervorlagen, so the count covers all stored entries.
        Assert.AreEqual(1, Wiedervorlagen.Count(Function(w) w.Titel = Titel), "verschoben, nicht verdoppelt")

        ' Als erledigt gespeichert bleibt grau in der Liste; im Archiv steht, was bis heute fällig war.
        Dim Erledigt As String = Testumgebung.NeueKennung("WVL-")
        Lege(Erledigt, Now)
        Testumgebung.Klicke(F.btn_WVheute)
        ' The row's Tag is the entry's index in Wiedervorlagen. It is used here to mark the entry
        ' done and save it directly, without the editor.
        Dim Index As Integer = CInt(Zeile(Erledigt).Tag)
        Wiedervorlagen(Index).erledigt = True
        SpeichereWiedervorlage(Index)
        Testumgebung.Klicke(F.btn_WVArchiv)
        Assert.AreEqual(System.Drawing.Color.Gray, Zeile(Erledigt).ForeColor)
        ' Titel is due in more than a month, so the archive, which lists entries due up to today,
        ' leaves it out.
        Assert.IsNull(Zeile(Titel), "noch nicht fällig")
        Assert.IsTrue(F.btn_WVAlteLoeschen.Visible)

        Zeile(Erledigt).Selected = True
        Testumgebung.Klicke(F.btn_WVloeschen)
        Assert.IsNull(Zeile(Erledigt))
    End Sub

    ' "auf morgen verschieben" setzt die Fälligkeit auf morgen; die Wiedervorlage bleibt offen.
    <Test>
    Public Sub AufMorgenVerschieben_StehtUnterMorgen()
        Dim Titel As String = Testumgebung.NeueKennung("WVL-")
        Lege(Titel, Now)
        Testumgebung.Klicke(F.btn_WVheute)
        Zeile(Titel).Selected = True
        ' Despite its name, this button is expected to move the entry and not mark it done.
        Testumgebung.Klicke(F.btn_WVerledigt)
        Assert.IsNull(Zeile(Titel), "nicht mehr heute fällig")
        Testumgebung.Klicke(F.btn_WValle)
        Assert.AreEqual(Now.Date.AddDays(1).ToString("dd.MM.yyyy"), Zeile(Titel).Text)
        Assert.AreNotEqual(System.Drawing.Color.Gray, Zeile(Titel).ForeColor)
        Assert.IsFalse(Gespeichert(Titel).erledigt)
    End Sub

    ' Nach jedem Neuladen hat die Liste neue Indizes: Speichern darf keine andere Zeile treffen.
    <Test>
    Public Sub Speichern_NachNeuladen_TrifftKeineAndereZeile()
        Dim A As String = Testumgebung.NeueKennung("WVL-")
        Dim B As String = Testumgebung.NeueKennung("WVL-")
        Lege(A, Now)
        ' Saving again right after creating must update the same entry, so A is counted once at
        ' the end.
        Testumgebung.Klicke(F.btn_WVSpeichern)
        Lege(B, Now.AddMonths(1))
        Testumgebung.Klicke(F.btn_WValle)
        Zeile(A).Selected = True
        ' Switching to next month reloads the list with new indices while A was still selected.
        Testumgebung.Klicke(F.btn_WVNachestenMonat)
        Assert.AreEqual("", F.TextBox_WVTitel.Text, "A ist dort nicht gelistet: der Editor beginnt neu")
        ' Saving the cleared editor must overwrite neither A nor B, which now sits in the reloaded
        ' list.
        Testumgebung.Klicke(F.btn_WVSpeichern)
        LadeWiedervorlagen("", "alle", 1)
        Assert.AreEqual(1, Wiedervorlagen.Count(Function(w) w.Titel = A))
        Assert.AreEqual(1, Wiedervorlagen.Count(Function(w) w.Titel = B))
    End Sub

    <Test>
    Public Sub Referenz_OeffnetDenAuftrag()
        Dim Nummer As String = Testumgebung.NeueKennung("WVL-")
        ' The order is stored directly, with the number as its key and as part of the company
        ' name.
        Testumgebung.SpeichereAuftrag(New AuftragsStructure With {.Auftragsnummer = Nummer, .Art = 1, .Auftragsdatum = Now, .Zahldatum = Now, .Faelligkeitsdatum = Now, .Lieferdatum = Now, .Firma = "Firma " & Nummer})
        Try
            Lege(Testumgebung.NeueKennung("WVL-"), Now, "Auftrag", Nummer)
            ' With category "Auftrag", the reference is expected to open the order editor with
            ' that order loaded.
            Testumgebung.Klicke(F.btn_ReferenzAufrufen)
            Assert.IsTrue(F.Panel_NeuerAuftrag.Visible)
            Assert.AreEqual(Nummer, AktuellerAuftrag(1).Auftragsnummer)
            Assert.AreEqual(Nummer, F.TextBox_Auftragsnummer.Text)
        Finally
            ' Resetting the open-order flag in Finally keeps a failed assertion from leaving the
            ' order marked open for later tests.
            AuftragistOffen = False
        End Try

        ' Unbekannte Nummer und Kategorie ohne Referenzziel: nur eine Meldung.
        Lege(Testumgebung.NeueKennung("WVL-"), Now, "Kunde", "gibt-es-nicht")
        Testumgebung.Klicke(F.btn_ReferenzAufrufen)
        Lege(Testumgebung.NeueKennung("WVL-"), Now, "Anruf", "0664 123")
        Testumgebung.Klicke(F.btn_ReferenzAufrufen)
        ' Each case raises one message box captioned "Referenz aufrufen", which the guardian
        ' records and closes, while the resubmission view stays shown.
        Assert.AreEqual({"Referenz aufrufen", "Referenz aufrufen"}, Testumgebung.Meldungen.ToArray())
        Assert.IsTrue(F.Panel_Wiedervorlage.Visible)
    End Sub

    ' Notizen: anlegen, färben, verschieben, löschen – nach dem Neuladen der Datei wie verlassen.
    <Test>
    Public Sub Notizen_BleibenNachDemNeuladenWieVerlassen()
        ' Automatic arranging is switched off first so a dragged note keeps its position.
        Testumgebung.Klicke(F.btn_spezial)
        ' Ein Klick schaltet ein Kästchen um: vorher das Gegenteil setzen.
        F.CheckBox_automanordnen.Checked = True
        Testumgebung.Klicke(F.CheckBox_automanordnen)
        Assert.IsFalse(Testumgebung.Einstellungen.NotizAutomatischAnordnen)
        Dim Vorher = Benutzte()
        Testumgebung.Klicke(F.btn_NeueNotiz)
        Testumgebung.Klicke(F.btn_NeueNotiz)
        ' The new notes are the slots between 1 and 100 that became used through the two clicks.
        ' Except keeps Benutzte's ascending order, so A has the lower index.
        Dim Neu = Benutzte().Except(Vorher).ToArray()
        Dim A As Integer = Neu(0), B As Integer = Neu(1)

        ' Text, Farbe über das Menü der Notiz (der Text ist noch im Feld), Verschieben an der Titelleiste.
        NotizControls(A).Control_TextboxNotiz.Text = "Einkauf"
        NotizControls(A).Control_TextboxNotiz.Focus()
        Menue(A)
        ' After this menu item, the reloaded note is expected to be LightCoral.
        F.ToolStripMenuItem23.PerformClick()
        F.ContextMenuStripEinzelNotiz.Close()
        Dim Titel As Panel = NotizControls(A).TitelPanel
        Dim LinksVorher As Integer = NotizControls(A).NotizPanel.Left
        ' The drag presses at (10,10) and releases at (40,30), 30 to the right and 20 down. Left
        ' must grow by 30, while Top is only recorded for the reload check.
        Testumgebung.Aufruf(Titel, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
        Testumgebung.Aufruf(Titel, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 40, 30, 0))
        Testumgebung.Aufruf(Titel, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 40, 30, 0))
        Dim Links As Integer = NotizControls(A).NotizPanel.Left
        Dim Oben As Integer = NotizControls(A).NotizPanel.Top
        Assert.AreEqual(LinksVorher + 30, Links)

        ' Eine Notiz, in die eben geschrieben wurde, bleibt gelöscht.
        NotizControls(B).Control_TextboxNotiz.Text = "Entwurf"
        NotizControls(B).Control_TextboxNotiz.Focus()
        ' The deletion happens while the text box still has focus with its new text.
        Assert.IsTrue(NotizControls(B).Control_TextboxNotiz.Focused)
        Menue(B)
        F.NotizLöschenToolStripMenuItem.PerformClick()
        F.ContextMenuStripEinzelNotiz.Close()
        Assert.IsNull(NotizControls(B).NotizPanel)

        ' Reloading reads the file back: A keeps its text, colour and dragged position, and slot B
        ' is empty.
        LadeNotizen()
        Assert.AreEqual("Einkauf", Notiz(A).Notiz)
        Assert.AreEqual(System.Drawing.Color.LightCoral.ToArgb, Notiz(A).Farbe.ToArgb)
        Assert.AreEqual({Links, Oben}, {Notiz(A).links, Notiz(A).oben})
        Assert.AreEqual("", Notiz(B).Titel & Notiz(B).Notiz)

        ' Große Notizen werden größer gezeichnet; Anordnen setzt die Notiz an den Anfang des Rasters.
        Testumgebung.Klicke(F.btn_spezial)
        ' Each click toggles the box, so it is first set to the opposite. Unchecked and then
        ' clicked gives 300 px wide notes; checked and then clicked gives 200 px.
        F.CheckBox_grosseNotizen.Checked = False
        Testumgebung.Klicke(F.CheckBox_grosseNotizen)
        Assert.AreEqual(300, NotizControls(A).NotizPanel.Width)
        F.CheckBox_grosseNotizen.Checked = True
        Testumgebung.Klicke(F.CheckBox_grosseNotizen)
        Assert.AreEqual(200, NotizControls(A).NotizPanel.Width)
        ' Arranging is expected to place A on a grid of 220 px columns starting at 20, e.g. Left
        ' 20, 240 or 460, and away from its dragged Top.
        F.AutomatischAnordnenToolStripMenuItem.PerformClick()
        LadeNotizen()
        Assert.AreEqual(0, (Notiz(A).links - 20) Mod 220, "im Raster")
        Assert.AreNotEqual(Oben, Notiz(A).oben)

        ' Deletes A so the test leaves no note behind.
        Menue(A)
        F.NotizLöschenToolStripMenuItem.PerformClick()
        F.ContextMenuStripEinzelNotiz.Close()
    End Sub

    ' Eine andere Arbeitsstation schreibt die Notizdatei: die offenen Notizen folgen ihr.
    <Test>
    Public Sub Notizen_DateiVonAussenGeaendert_WirdNeuGezeichnet()
        Testumgebung.Klicke(F.btn_spezial)
        ' Sets the form's private NotizenGeschriebenAm to Date.MinValue, earlier than any other
        ' date, before the file is written from outside.
        GetType(frm_Hauptform).GetField("NotizenGeschriebenAm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(F, Date.MinValue)
        Dim Titel As String = Testumgebung.NeueKennung("WVL-")
        LadeNotizen()
        ' Slot 100 is written to the file and then cleared in memory, so only a reload from the
        ' file can bring the title back.
        Notiz(100).Titel = Titel
        SchreibeNotizen()
        Notiz(100) = New NotizStruct

        Dim Ende As Date = Now.AddSeconds(5)
        ' Polls for up to 5 seconds. DoEvents lets the timers and other messages of this thread
        ' run between checks.
        Do While Now < Ende AndAlso (NotizControls(100).Control_TextboxTitel Is Nothing OrElse NotizControls(100).Control_TextboxTitel.Text <> Titel)
            Application.DoEvents()
            Thread.Sleep(50)
        Loop
        ' The null-conditional makes an undrawn note fail the assertion instead of raising a
        ' NullReferenceException.
        Assert.AreEqual(Titel, NotizControls(100).Control_TextboxTitel?.Text)

        ' Clearing slot 100 and writing again leaves the file without the test note.
        Notiz(100) = New NotizStruct
        SchreibeNotizen()
    End Sub

    ' Rechtsklick auf die Notiz öffnet ihr Menü.
    Private Sub Menue(i As Integer)
        ' Invoking OnMouseDown raises only the MouseDown event, so the note's menu is then shown
        ' explicitly at the same point.
        Testumgebung.Aufruf(NotizControls(i).NotizPanel, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        F.ContextMenuStripEinzelNotiz.Show(NotizControls(i).NotizPanel, New System.Drawing.Point(5, 5))
    End Sub

    Private Shared Function Benutzte() As List(Of Integer)
        ' A slot from 1 to 100 counts as used when its title or its text is non-empty.
        Return Enumerable.Range(1, 100).Where(Function(i) Notiz(i).Titel <> "" Or Notiz(i).Notiz <> "").ToList()
    End Function

End Class
