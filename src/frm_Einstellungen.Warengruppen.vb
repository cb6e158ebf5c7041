' Edits the shop connection settings and three fixed-size arrays (Warengruppen, Nebenleistungen,
' Zahlarten) through list views and detail fields on this settings form. Each list is rebuilt from
' its array, and the array slot number is shown in the first column. Selecting a row reads that
' number back into a current-index field and copies the slot into the detail controls. The save,
' delete, new and move buttons change the array and then always run the same sequence: save,
' reload, redisplay. Redisplaying resets the current index to 0, which means no selection, so
' every edit ends with nothing selected.
Partial Public Class frm_Einstellungen
    Inherits System.Windows.Forms.Form

    'Shop
    Sub ShopEinstellungenSpeichern()
        ' Copies the shop text boxes one to one into My.Settings. Only the FTP password is
        ' transformed on the way.
        My.Settings.OSURL = Me.TextBox_OSURL.Text
        My.Settings.OSFTPServer = Me.TextBox_OSFTPServer.Text
        My.Settings.OSFTPLogin = Me.TextBox_OSLogin.Text
        ' The password is stored as the result of VernamCode with this key. The load method below
        ' calls VernamCode on the stored value with the same key, so both methods must keep the
        ' same key.
        My.Settings.OSFTPPasswort = VernamCode(Me.TextBox_OSPasswort.Text, "YOUR_VERNAM_KEY")
        My.Settings.Shop24UploadURL = Me.TextBox_Shop24UploadURL.Text
        My.Settings.Shop24Berechtigung = Me.TextBox_Shop24Berechtigung.Text

    End Sub

    Sub ShopEinstellungenLaden()
        ' Mirror of ShopEinstellungenSpeichern: each setting goes back into the text box it was
        ' written from.
        Me.TextBox_OSURL.Text = My.Settings.OSURL
        Me.TextBox_OSFTPServer.Text = My.Settings.OSFTPServer
        Me.TextBox_OSLogin.Text = My.Settings.OSFTPLogin
        ' The stored password goes through the same VernamCode call and key as when it was saved,
        ' and the result is shown in the password box.
        Me.TextBox_OSPasswort.Text = VernamCode(My.Settings.OSFTPPasswort, "YOUR_VERNAM_KEY")
        Me.TextBox_Shop24UploadURL.Text = My.Settings.Shop24UploadURL
        Me.TextBox_Shop24Berechtigung.Text = My.Settings.Shop24Berechtigung
    End Sub

    ''' <summary>
    ''' Rebuilds the product group list from Warengruppen, starting at slot 1, and puts the detail
    ''' fields into the no-selection state.
    ''' </summary>
    Sub ZeigeWarenGruppenInListview()
        ListView_Warengruppen.BeginUpdate()
        ' The list is placed inside its panel with a one-pixel margin on every side, e.g. a
        ' 600x400 panel gives a 598x398 list at (1,1).
        ListView_Warengruppen.Left = 1
        ListView_Warengruppen.Top = 1
        ListView_Warengruppen.Width = Panel_RundUmWarengruppenListview.Width - 2
        ListView_Warengruppen.Height = Panel_RundUmWarengruppenListview.Height - 2
        With ListView_Warengruppen
            ' Clear removes the columns as well as the items, so the columns are added again on
            ' every call.
            .Clear()
            .Columns.Add("ID", 40, HorizontalAlignment.Left)
            .Columns.Add("Warengruppenbezeichnung", 280, HorizontalAlignment.Left)
            .Columns.Add("Kuerzel", 80, HorizontalAlignment.Left)
            .Columns.Add("Steuer", 80, HorizontalAlignment.Left)
            .Columns.Add("Im Shop verfügbar", 100, HorizontalAlignment.Center)
        End With

        ' Stops at the first slot with an empty name. Filled slots after a gap are not listed, and
        ' slot 0 is never shown.
        For f = 1 To MaxWarenGruppenAnzeige
            If Warengruppen(f).Bezeichnung <> "" Then
                Dim l As ListViewItem = Me.ListView_Warengruppen.Items.Add(f.ToString)
                l.UseItemStyleForSubItems = False
                l.SubItems.Add(Warengruppen(f).Bezeichnung)
                l.SubItems.Add(Warengruppen(f).Kuerzel)
                l.SubItems.Add(FormatNumber(Warengruppen(f).MWST, 2))
                ' Flag 0 shows "ja" (available in the shop) and 1 shows "nein". Any other value
                ' adds no cell to that column.
                Select Case Warengruppen(f).Flag
                    Case 0
                        l.SubItems.Add("ja")
                    Case 1
                        l.SubItems.Add("nein")
                End Select
            Else
                Exit For
            End If
        Next
        Me.ListView_Warengruppen.EndUpdate()
        ' An index of 0 means nothing is selected. The save, delete and move handlers test for it
        ' before touching the array.
        Me.AktuellerWarenGruppenIndex = 0

        Me.TextBox_WGBezeichnung.Text = ""
        Me.TextBox_WGKuerzel.Text = ""
        Me.CheckBox_WGNichtImShop.Checked = False
        Me.TextBox_WGBezeichnung.Enabled = False
        Me.TextBox_WGKuerzel.Enabled = False
        Me.CheckBox_WGNichtImShop.Enabled = False
    End Sub
    ''' <summary>
    ''' Loads the selected group into the detail fields and makes them editable again, after
    ''' ZeigeWarenGruppenInListview disabled them.
    ''' </summary>
    Private Sub ListView_Warengruppen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView_Warengruppen.SelectedIndexChanged
        ' The event also fires when the selection is cleared, which happens before a new row is
        ' selected. That pass has no selected item and is skipped.
        If ListView_Warengruppen.SelectedItems.Count = 0 Then Exit Sub
        Me.TextBox_WGBezeichnung.Enabled = True
        Me.TextBox_WGKuerzel.Enabled = True
        Me.CheckBox_WGNichtImShop.Enabled = True
        ' The ID column holds the array slot number as text. It is converted implicitly to the
        ' index, so row "3" edits Warengruppen(3).
        AktuellerWarenGruppenIndex = Me.ListView_Warengruppen.SelectedItems(0).SubItems(0).Text
        Me.TextBox_WGBezeichnung.Text = Warengruppen(AktuellerWarenGruppenIndex).Bezeichnung
        Me.TextBox_WGKuerzel.Text = Warengruppen(AktuellerWarenGruppenIndex).Kuerzel
        Me.TextBox_WGSteuersatz.Text = FormatNumber(Warengruppen(AktuellerWarenGruppenIndex).MWST, 2)
        ' Selecting a group shows the price adjustment panel with zero amounts and rounding off.
        ' Save hides it again.
        Me.Panel_Preiserhoehung.Visible = True
        Me.TextBox_PreisanpassungEuro.Text = "0,00"
        Me.TextBox_PreisanpassungProzent.Text = "0,00"
        Me.CheckBox_PreisanpassungRunden.Checked = False
        ' Only flags 0 and 1 set the checkbox. Any other value leaves it as it was.
        Select Case Warengruppen(AktuellerWarenGruppenIndex).Flag
            Case 0
                Me.CheckBox_WGNichtImShop.Checked = False
            Case 1
                Me.CheckBox_WGNichtImShop.Checked = True
        End Select
    End Sub

    Private Sub btn_WGSpeichern_Click(sender As Object, e As EventArgs) Handles btn_WGSpeichern.Click
        ' Validation runs in this order: Kuerzel length, then name length, then uniqueness. Each
        ' check shows an error and stops before the array is touched.
        If Me.TextBox_WGKuerzel.Text.Length < 2 Then
            System.Windows.Forms.MessageBox.Show("Kürzel muss angegeben werden und zwischen 3 und 5 Zeichen enthalten!", "Angaben fehlen", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If Me.TextBox_WGBezeichnung.Text.Length < 3 Then
            System.Windows.Forms.MessageBox.Show("Warengruppenbezeichnung muss angegeben werden und zwischen 3 und 50 Zeichen enthalten!", "Angaben fehlen", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim doppelt As Boolean = False
        ' Looks for another filled slot with the same Kuerzel. The current slot is excluded, so
        ' saving a group unchanged does not count as a duplicate. Example: slot 2 "OBST" edited
        ' while slot 5 is "OBST" stops the save, but slot 2 keeping its own "OBST" does not.
        For f = 1 To MaxWarenGruppenAnzeige
            If (Warengruppen(f).Kuerzel <> "") And (Warengruppen(f).Kuerzel = Me.TextBox_WGKuerzel.Text) And (f <> AktuellerWarenGruppenIndex) Then
                doppelt = True
                Exit For
            End If
        Next
        If doppelt = True Then
            System.Windows.Forms.MessageBox.Show("Dieses Kürzel wird bereits verwendet!", "Kürzel bereits in Verwendung", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The index is checked only after validation. With nothing selected the error messages can
        ' still appear, but nothing is written.
        If AktuellerWarenGruppenIndex = 0 Then Exit Sub
        Warengruppen(AktuellerWarenGruppenIndex).Bezeichnung = Me.TextBox_WGBezeichnung.Text
        Warengruppen(AktuellerWarenGruppenIndex).Kuerzel = Me.TextBox_WGKuerzel.Text
        ' Non-numeric tax text is replaced with "0" in the text box itself, so the following CDbl
        ' gets a number and the user sees the value that was stored.
        If Not IsNumeric(Me.TextBox_WGSteuersatz.Text) Then Me.TextBox_WGSteuersatz.Text = "0"
        Warengruppen(AktuellerWarenGruppenIndex).MWST = CDbl(Me.TextBox_WGSteuersatz.Text)
        ' A checked "not in shop" box stores Flag 1 and an unchecked one stores Flag 0, matching
        ' the "nein"/"ja" column in the list.
        If Not Me.CheckBox_WGNichtImShop.Checked = True Then
            Warengruppen(AktuellerWarenGruppenIndex).Flag = 0
        Else
            Warengruppen(AktuellerWarenGruppenIndex).Flag = 1
        End If
        Me.Cursor = Cursors.WaitCursor
        ' The list and index are rebuilt from what LadeWarengruppen returns, not from the edited
        ' array directly. Afterwards the selection is gone and the detail fields are disabled.
        SpeichereWarengruppen()
        LadeWarengruppen()
        ZeigeWarenGruppenInListview()
        Me.Panel_Preiserhoehung.Visible = False
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Deletes by blanking the selected slot. The list stops at the first empty name, so anything
    ''' that LadeWarengruppen does not move up is no longer shown after the reload.
    ''' </summary>
    Private Sub btn_WGloeschen_Click(sender As Object, e As EventArgs) Handles btn_WGloeschen.Click
        If AktuellerWarenGruppenIndex = 0 Then Exit Sub
        Warengruppen(AktuellerWarenGruppenIndex).Bezeichnung = ""
        Warengruppen(AktuellerWarenGruppenIndex).Kuerzel = ""
        Warengruppen(AktuellerWarenGruppenIndex).Flag = 0
        Warengruppen(AktuellerWarenGruppenIndex).MWST = 0
        Me.Panel_Preiserhoehung.Visible = False
        Me.Cursor = Cursors.WaitCursor
        SpeichereWarengruppen()
        LadeWarengruppen()
        ZeigeWarenGruppenInListview()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Adds a group in the first slot with an empty name, using "NEU" plus the slot number as both
    ''' name and Kuerzel, e.g. "NEU4".
    ''' </summary>
    Private Sub btn_WGNeu_Click(sender As Object, e As EventArgs) Handles btn_WGNeu.Click
        ' The selection is dropped first, so the new entry has to be selected from the list before
        ' it can be edited.
        AktuellerWarenGruppenIndex = 0
        For f = 1 To MaxWarenGruppenAnzeige
            ' If no slot is empty up to MaxWarenGruppenAnzeige, nothing is added, but the save,
            ' reload and redisplay below still run.
            If Warengruppen(f).Bezeichnung = "" Then
                Warengruppen(f).Bezeichnung = "NEU" & f.ToString
                Warengruppen(f).Kuerzel = "NEU" & f.ToString
                Warengruppen(f).Flag = 0
                Warengruppen(f).MWST = 0
                Exit For
            End If
        Next
        Me.Cursor = Cursors.WaitCursor
        SpeichereWarengruppen()
        LadeWarengruppen()
        ZeigeWarenGruppenInListview()
        Me.Panel_Preiserhoehung.Visible = False
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Swaps the selected group with the one above it.
    ''' </summary>
    Private Sub btn_WGPosup_Click(sender As Object, e As EventArgs) Handles btn_WGPosup.Click
        ' Index 0 (no selection) and index 1 (already at the top) both stop here, and the swap
        ' never reaches slot 0.
        If AktuellerWarenGruppenIndex < 2 Then Exit Sub

        ' Slot 0 is never listed, so it serves as the temporary copy for the swap. Example with
        ' index 3: slot 3 is copied to slot 0, slot 2 to slot 3, then slot 0 to slot 2. All four
        ' fields are moved in each step.
        Warengruppen(0).Bezeichnung = Warengruppen(AktuellerWarenGruppenIndex).Bezeichnung
        Warengruppen(0).Kuerzel = Warengruppen(AktuellerWarenGruppenIndex).Kuerzel
        Warengruppen(0).MWST = Warengruppen(AktuellerWarenGruppenIndex).MWST
        Warengruppen(0).Flag = Warengruppen(AktuellerWarenGruppenIndex).Flag

        Warengruppen(AktuellerWarenGruppenIndex).Bezeichnung = Warengruppen(AktuellerWarenGruppenIndex - 1).Bezeichnung
        Warengruppen(AktuellerWarenGruppenIndex).Kuerzel = Warengruppen(AktuellerWarenGruppenIndex - 1).Kuerzel
        Warengruppen(AktuellerWarenGruppenIndex).MWST = Warengruppen(AktuellerWarenGruppenIndex - 1).MWST
        Warengruppen(AktuellerWarenGruppenIndex).Flag = Warengruppen(AktuellerWarenGruppenIndex - 1).Flag

        Warengruppen(AktuellerWarenGruppenIndex - 1).Bezeichnung = Warengruppen(0).Bezeichnung
        Warengruppen(AktuellerWarenGruppenIndex - 1).Kuerzel = Warengruppen(0).Kuerzel
        Warengruppen(AktuellerWarenGruppenIndex - 1).MWST = Warengruppen(0).MWST
        Warengruppen(AktuellerWarenGruppenIndex - 1).Flag = Warengruppen(0).Flag

        ' After the reload the moved group is no longer selected. Moving it again requires
        ' selecting it again.
        Me.Cursor = Cursors.WaitCursor
        SpeichereWarengruppen()
        LadeWarengruppen()
        ZeigeWarenGruppenInListview()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Swaps the selected group with the one below it, using slot 0 as the temporary copy in the
    ''' same way as the up button.
    ''' </summary>
    Private Sub btn_WGPosDown_Click(sender As Object, e As EventArgs) Handles btn_WGPosDown.Click
        ' Example with four listed groups: index 4 is greater than 3 and stops, while index 3
        ' swaps with slot 4. The list shows slots 1 to Count in order, so the last listed row
        ' cannot move down.
        If (AktuellerWarenGruppenIndex = 0) Or (AktuellerWarenGruppenIndex > ListView_Warengruppen.Items.Count - 1) Then Exit Sub

        Warengruppen(0).Bezeichnung = Warengruppen(AktuellerWarenGruppenIndex).Bezeichnung
        Warengruppen(0).Kuerzel = Warengruppen(AktuellerWarenGruppenIndex).Kuerzel
        Warengruppen(0).MWST = Warengruppen(AktuellerWarenGruppenIndex).MWST
        Warengruppen(0).Flag = Warengruppen(AktuellerWarenGruppenIndex).Flag

        Warengruppen(AktuellerWarenGruppenIndex).Bezeichnung = Warengruppen(AktuellerWarenGruppenIndex + 1).Bezeichnung
        Warengruppen(AktuellerWarenGruppenIndex).Kuerzel = Warengruppen(AktuellerWarenGruppenIndex + 1).Kuerzel
        Warengruppen(AktuellerWarenGruppenIndex).MWST = Warengruppen(AktuellerWarenGruppenIndex + 1).MWST
        Warengruppen(AktuellerWarenGruppenIndex).Flag = Warengruppen(AktuellerWarenGruppenIndex + 1).Flag

        Warengruppen(AktuellerWarenGruppenIndex + 1).Bezeichnung = Warengruppen(0).Bezeichnung
        Warengruppen(AktuellerWarenGruppenIndex + 1).Kuerzel = Warengruppen(0).Kuerzel
        Warengruppen(AktuellerWarenGruppenIndex + 1).MWST = Warengruppen(0).MWST
        Warengruppen(AktuellerWarenGruppenIndex + 1).Flag = Warengruppen(0).Flag

        Me.Cursor = Cursors.WaitCursor
        SpeichereWarengruppen()
        LadeWarengruppen()
        ZeigeWarenGruppenInListview()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds the extra services list from Nebenleistungen and clears the detail fields. Unlike
    ''' the group list, the fields stay enabled.
    ''' </summary>
    Sub ZeigeNebenLeistungenInListview()
        ListView_Nebenleistungen.BeginUpdate()
        ListView_Nebenleistungen.Left = 1
        ListView_Nebenleistungen.Top = 1
        ListView_Nebenleistungen.Width = Panel_RundUmNebenleistungenListview.Width - 2
        ListView_Nebenleistungen.Height = Panel_RundUmNebenleistungenListview.Height - 2
        With Me.ListView_Nebenleistungen
            .Clear()
            .Columns.Add("ID", 40, HorizontalAlignment.Left)
            .Columns.Add("Bezeichnung Rechnung/Shop", 350, HorizontalAlignment.Left)
            .Columns.Add("Kuerzel", 100, HorizontalAlignment.Left)
            .Columns.Add("Preis", 80, HorizontalAlignment.Center)
            .Columns.Add("Steuer", 80, HorizontalAlignment.Center)
            .Columns.Add("bis KG", 80, HorizontalAlignment.Center)
            .Columns.Add("Land", 100, HorizontalAlignment.Left)
            .Columns.Add("Im Shop verfügbar", 120, HorizontalAlignment.Center)
        End With


        ' Covers slots 1 to 100 and stops at the first empty name, so a blanked slot hides
        ' everything after it until the reload closes the gap.
        For f = 1 To 100
            If Nebenleistungen(f).Bezeichnung <> "" Then
                Dim l As ListViewItem = Me.ListView_Nebenleistungen.Items.Add(f.ToString)
                l.UseItemStyleForSubItems = False
                l.SubItems.Add(Nebenleistungen(f).Bezeichnung)
                l.SubItems.Add(Nebenleistungen(f).Kuerzel)
                l.SubItems.Add(FormatNumber(Nebenleistungen(f).Preis, 2))
                l.SubItems.Add(FormatNumber(Nebenleistungen(f).Steuer, 2))
                l.SubItems.Add(FormatNumber(Nebenleistungen(f).BisGewicht, 2))
                l.SubItems.Add(Nebenleistungen(f).Land)
                Select Case Nebenleistungen(f).Flag
                    Case 0
                        l.SubItems.Add("ja")
                    Case 1
                        l.SubItems.Add("nein")
                End Select
            Else
                Exit For
            End If
        Next
        Me.ListView_Nebenleistungen.EndUpdate()
        ' Resets the selection to 0. The save and delete handlers then do nothing until a row is
        ' chosen.
        Me.AktuellerNebenLeistungenIndex = 0

        Me.TextBox_NLBezeichnung.Text = ""
        Me.TextBox_NLKuerzel.Text = ""
        Me.TextBox_NLPreis.Text = ""
        Me.TextBox_NLSteuer.Text = ""
        Me.TextBox_NLLand.Text = ""
        Me.TextBox_NLKG.Text = ""
        Me.CheckBox_NLNichtImShop.Checked = False
    End Sub

    ''' <summary>
    ''' Copies the selected extra service into the detail fields. The row's ID text is the array
    ''' slot, converted implicitly as in the group list.
    ''' </summary>
    Private Sub ListView_Nebenleistungen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView_Nebenleistungen.SelectedIndexChanged
        If ListView_Nebenleistungen.SelectedItems.Count = 0 Then Exit Sub
        AktuellerNebenLeistungenIndex = Me.ListView_Nebenleistungen.SelectedItems(0).SubItems(0).Text
        Me.TextBox_NLBezeichnung.Text = Nebenleistungen(AktuellerNebenLeistungenIndex).Bezeichnung
        Me.TextBox_NLKuerzel.Text = Nebenleistungen(AktuellerNebenLeistungenIndex).Kuerzel
        Me.TextBox_NLPreis.Text = FormatNumber(Nebenleistungen(AktuellerNebenLeistungenIndex).Preis, 2)
        Me.TextBox_NLSteuer.Text = FormatNumber(Nebenleistungen(AktuellerNebenLeistungenIndex).Steuer, 2)
        Me.TextBox_NLLand.Text = Nebenleistungen(AktuellerNebenLeistungenIndex).Land
        Me.TextBox_NLKG.Text = FormatNumber(Nebenleistungen(AktuellerNebenLeistungenIndex).BisGewicht, 2)
        ' As with groups, only flags 0 and 1 change the checkbox.
        Select Case Nebenleistungen(AktuellerNebenLeistungenIndex).Flag
            Case 0
                Me.CheckBox_NLNichtImShop.Checked = False
            Case 1
                Me.CheckBox_NLNichtImShop.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Fills the first empty slot of 100 with placeholder values. The name gets a space ("NEU 7")
    ''' and the Kuerzel does not ("NEU7").
    ''' </summary>
    Private Sub btn_NLNeu_Click(sender As Object, e As EventArgs) Handles btn_NLNeu.Click
        For f = 1 To 100
            If Nebenleistungen(f).Bezeichnung = "" Then
                Nebenleistungen(f).Bezeichnung = "NEU " & f.ToString
                Nebenleistungen(f).Kuerzel = "NEU" & f.ToString
                Nebenleistungen(f).Preis = 0
                Nebenleistungen(f).Steuer = 0
                Nebenleistungen(f).Land = ""
                Nebenleistungen(f).BisGewicht = 0
                Nebenleistungen(f).Flag = 0
                Exit For
            End If
        Next
        ' Runs even when all 100 slots are taken and nothing was added.
        SpeichereNebenLeistungen()
        LadeNebenleistungen(False)
        ZeigeNebenLeistungenInListview()
    End Sub


    ''' <summary>
    ''' Writes the detail fields back into the selected extra service.
    ''' </summary>
    Private Sub btn_NLSpeichern_Click(sender As Object, e As EventArgs) Handles btn_NLSpeichern.Click
        Dim Bestanden As Boolean = True
        ' Unlike the group save, the selection is checked before validation, so with no selection
        ' there is no error message at all.
        If Me.AktuellerNebenLeistungenIndex = 0 Then Exit Sub
        If Not (IsNumeric(Me.TextBox_NLPreis.Text) And IsNumeric(Me.TextBox_NLSteuer.Text) And IsNumeric(Me.TextBox_NLKG.Text)) Then
            System.Windows.Forms.MessageBox.Show("Preis, Steuer und bis KG müssen als Zahl angegeben werden!", "Angaben fehlerhaft", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Nebenleistungen(AktuellerNebenLeistungenIndex).Bezeichnung = Me.TextBox_NLBezeichnung.Text
        Nebenleistungen(AktuellerNebenLeistungenIndex).Kuerzel = Me.TextBox_NLKuerzel.Text
        ' Price, tax and weight text are checked with IsNumeric above, before any field is
        ' written, so CDbl does not throw here.
        Nebenleistungen(AktuellerNebenLeistungenIndex).Preis = CDbl(Me.TextBox_NLPreis.Text)
        Nebenleistungen(AktuellerNebenLeistungenIndex).Steuer = CDbl(Me.TextBox_NLSteuer.Text)
        Nebenleistungen(AktuellerNebenLeistungenIndex).Land = Me.TextBox_NLLand.Text
        Nebenleistungen(AktuellerNebenLeistungenIndex).BisGewicht = CDbl(Me.TextBox_NLKG.Text)
        ' Bestanden is always True at this point, so the second case matches a checked box:
        ' checked stores Flag 1 and unchecked stores Flag 0.
        Select Case Me.CheckBox_NLNichtImShop.Checked
            Case False
                Nebenleistungen(AktuellerNebenLeistungenIndex).Flag = 0
            Case Bestanden
                Nebenleistungen(AktuellerNebenLeistungenIndex).Flag = 1
        End Select
        SpeichereNebenLeistungen()
        LadeNebenleistungen(False)
        ZeigeNebenLeistungenInListview()
    End Sub

    Private Sub btn_NLLoeschen_Click(sender As Object, e As EventArgs) Handles btn_NLLoeschen.Click
        ' Deleting blanks the slot rather than removing it. Saving skips the empty name and the
        ' reload closes the gap, so later entries stay listed.
        If Me.AktuellerNebenLeistungenIndex = 0 Then Exit Sub
        Nebenleistungen(AktuellerNebenLeistungenIndex).Bezeichnung = ""
        Nebenleistungen(AktuellerNebenLeistungenIndex).Kuerzel = ""
        Nebenleistungen(AktuellerNebenLeistungenIndex).Preis = 0
        Nebenleistungen(AktuellerNebenLeistungenIndex).Steuer = 0
        Nebenleistungen(AktuellerNebenLeistungenIndex).Land = ""
        Nebenleistungen(AktuellerNebenLeistungenIndex).BisGewicht = 0
        Nebenleistungen(AktuellerNebenLeistungenIndex).Flag = 0
        SpeichereNebenLeistungen()
        LadeNebenleistungen(False)
        ZeigeNebenLeistungenInListview()
    End Sub

    ''' <summary>
    ''' Lists payment methods from Zahlarten slots 1 to 20, showing "ja" or an empty cell for each
    ''' flag.
    ''' </summary>
    Sub ZeigeZahlartenInListView()
        ListView_Zahlarten.BeginUpdate()
        With ListView_Zahlarten
            .Clear()
            ' The Id column has width 0, so it is hidden, but its text is the slot number that the
            ' selection handler reads back.
            .Columns.Add("Id", 0, HorizontalAlignment.Left)
            .Columns.Add("Zahlart", 140, HorizontalAlignment.Left)
            .Columns.Add("aktiv", 60, HorizontalAlignment.Center)
            .Columns.Add("EFSTA", 60, HorizontalAlignment.Center)
            .Columns.Add("Kassenbuch", 80, HorizontalAlignment.Center)
            .Columns.Add("Schnellverkauf", 90, HorizontalAlignment.Center)
            .Columns.Add("Drucker", 140, HorizontalAlignment.Left)
            .Columns.Add("Kopien", 60, HorizontalAlignment.Center)
        End With
        ' Unlike the other two lists, empty slots are skipped without ending the loop, so gaps do
        ' not hide later entries.
        For f = 1 To 20
            If Zahlarten(f).Bezeichnung <> "" Then
                Dim l As ListViewItem = Me.ListView_Zahlarten.Items.Add(f.ToString)
                l.UseItemStyleForSubItems = False
                l.SubItems.Add(Zahlarten(f).Bezeichnung)
                If Zahlarten(f).Aktiv = True Then l.SubItems.Add("ja") Else l.SubItems.Add("")
                If Zahlarten(f).Fiscal = True Then l.SubItems.Add("ja") Else l.SubItems.Add("")
                If Zahlarten(f).Kassenbuch = True Then l.SubItems.Add("ja") Else l.SubItems.Add("")
                If Zahlarten(f).Schnellverkauf = True Then l.SubItems.Add("ja") Else l.SubItems.Add("")
                l.SubItems.Add(Zahlarten(f).Drucker)
                ' A copy count of 0 is corrected to 1 in the array itself, not only in the
                ' displayed text.
                If Zahlarten(f).Kopien = 0 Then Zahlarten(f).Kopien = 1
                l.SubItems.Add(Zahlarten(f).Kopien.ToString)

            End If
        Next
        Me.ListView_Zahlarten.EndUpdate()
    End Sub

    ''' <summary>
    ''' Loads the selected payment method into the detail controls. The slot index is kept in a
    ''' local variable, not in a form field.
    ''' </summary>
    Private Sub ListView_Zahlarten_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView_Zahlarten.SelectedIndexChanged
        If Me.ListView_Zahlarten.SelectedItems.Count = 0 Then Exit Sub
        Dim Index As Integer = Me.ListView_Zahlarten.SelectedItems(0).SubItems(0).Text
        Me.TextBox_ZABezeichnung.Text = Zahlarten(Index).Bezeichnung
        Me.CheckBox_ZAAktiv.Checked = Zahlarten(Index).Aktiv
        Me.CheckBox_ZAEfsta.Checked = Zahlarten(Index).Fiscal
        Me.CheckBox_ZAKassenbuch.Checked = Zahlarten(Index).Kassenbuch
        Me.CheckBox_ZASchnellverkauf.Checked = Zahlarten(Index).Schnellverkauf
        Me.ComboBox_ZADrucker.Text = Zahlarten(Index).Drucker
        ' Same correction as in the list: a stored 0 becomes 1 before it is shown.
        If Zahlarten(Index).Kopien = 0 Then Zahlarten(Index).Kopien = 1
        Me.ComboBox_ZAKopien.Text = Zahlarten(Index).Kopien.ToString
        ' Slots 1 to 4 cannot be renamed or deleted, and their Kassenbuch flag is locked. Slots 5
        ' and above can be fully edited.
        If Index < 5 Then
            Me.TextBox_ZABezeichnung.Enabled = False
            Me.Button_ZA_Loeschen.Enabled = False
            Me.CheckBox_ZAKassenbuch.Enabled = False
        Else
            Me.TextBox_ZABezeichnung.Enabled = True
            Me.Button_ZA_Loeschen.Enabled = True
            Me.CheckBox_ZAKassenbuch.Enabled = True
        End If
    End Sub


End Class
