''' <summary>
''' Converts a gross price into a net price at a chosen tax rate, with a table of countries and
''' their rates to pick the rate from. Choosing a table row copies its rate into the rate box, and
''' any edit to gross or rate reruns BerechneSteuer, which refills the net box. The rate persists
''' between openings: it is restored from settings on the first activation and written back on
''' closing. Confirming hands the rate and net text to PreisBerechnung_Steuer and
''' PreisBerechnung_Netto, while cancelling sets both to 0.
''' </summary>
Public Class FRM_PreisRechner

    ''' <summary>
    ''' True from the first activation until closing, so the reset in Activated runs once per
    ''' opening of the form.
    ''' </summary>
    Private Geoeffnet As Boolean

    Private Sub FRM_PreisRechner_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ListView_Laender.Left = 0
        ListView_Laender.Top = 0
        ListView_Laender.Width = Panel_RundUmLaender.Width
        ListView_Laender.Height = Panel_RundUmLaender.Height

        ListeSteuerLaender()

    End Sub

    Private Sub FRM_PreisRechner_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        If Geoeffnet Then Exit Sub
        Geoeffnet = True

        TextBox_Bruttopreis.Text = ""
        TextBox_nettopreis.Text = ""

        ' Activated fires on every reactivation; only the first one after opening resets. Gross is cleared first, so the
        ' rate's TextChanged computes nothing from an old gross.
        TextBox_Steuersatz.Text = My.Settings.SteuersatzInPreisberechnung

        TextBox_Bruttopreis.Focus()

    End Sub

    Private Sub FRM_PreisRechner_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Runs on every way of closing, cancel included, and stores the rate text as it stands,
        ' even empty or non-numeric; the next opening restores exactly that text.
        My.Settings.SteuersatzInPreisberechnung = TextBox_Steuersatz.Text
        Geoeffnet = False

    End Sub

    ''' <summary>
    ''' Clear removes columns as well as items, so the columns are re-added and a repeat call
    ''' rebuilds the table instead of appending to it. The rates are text with a decimal comma and
    ''' are copied verbatim into the rate box.
    ''' </summary>
    Sub ListeSteuerLaender()

        With ListView_Laender
            .BeginUpdate()
            .Clear()
            .Columns.Add("Länder", 400, HorizontalAlignment.Left)
            .Columns.Add("Steuersatz", 90, HorizontalAlignment.Right)
        End With

        With ListView_Laender.Items.Add("Luxemburg, Griechische Inseln")
            .UseItemStyleForSubItems = False
            .SubItems.Add("17,00")
        End With

        With ListView_Laender.Items.Add("Deutschland, Zypern, Rumänien")
            .UseItemStyleForSubItems = False
            .SubItems.Add("19,00")
        End With

        With ListView_Laender.Items.Add("Österreich, Nordirland, Slowakei Bulgarien, Estland, Frankreich")
            .UseItemStyleForSubItems = False
            .SubItems.Add("20,00")
        End With

        With ListView_Laender.Items.Add("Belgien, Lettland, Litauen, Niederlande, Spanien, Tschechien")
            .UseItemStyleForSubItems = False
            .SubItems.Add("21,00")
        End With

        With ListView_Laender.Items.Add("Italien, Slowenien")
            .UseItemStyleForSubItems = False
            .SubItems.Add("22,00")
        End With

        With ListView_Laender.Items.Add("Polen, Portugal Festland, Irland")
            .UseItemStyleForSubItems = False
            .SubItems.Add("23,00")
        End With

        With ListView_Laender.Items.Add("Griechenland")
            .UseItemStyleForSubItems = False
            .SubItems.Add("24,00")
        End With

        With ListView_Laender.Items.Add("Schweden, Dänemark, Kroatien")
            .UseItemStyleForSubItems = False
            .SubItems.Add("25,00")
        End With

        With ListView_Laender.Items.Add("Steuerfrei")
            .UseItemStyleForSubItems = False
            .SubItems.Add("0,00")
        End With

        With ListView_Laender
            .EndUpdate()
        End With

    End Sub

    Private Sub btn_AuftragSpeichern_Click(sender As Object, e As EventArgs) Handles btn_AuftragSpeichern.Click

        ' Without a net price there is nothing to take.
        If TextBox_nettopreis.Text = "" Then Exit Sub
        ' Both are assigned from box text, so the net carries the four-place rounding and
        ' formatting done in BerechneSteuer.
        PreisBerechnung_Steuer = TextBox_Steuersatz.Text
        PreisBerechnung_Netto = TextBox_nettopreis.Text

        Me.Close()

    End Sub

    Private Sub btn_auftragabbrechen_Click(sender As Object, e As EventArgs) Handles btn_auftragabbrechen.Click

        ' Zero in both distinguishes a cancelled run from a confirmed one, which always has a
        ' non-empty net.
        PreisBerechnung_Steuer = 0
        PreisBerechnung_Netto = 0

        Me.Close()

    End Sub

    Private Sub ListView_Laender_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView_Laender.SelectedIndexChanged

        ' The event also fires when the selection is cleared, leaving no item to read; subitem 1
        ' is the rate column.
        If ListView_Laender.SelectedItems.Count = 0 Then Exit Sub

        TextBox_Steuersatz.Text = ListView_Laender.SelectedItems(0).SubItems(1).Text

    End Sub

    Private Sub BerechneSteuer()

        ' Empty or non-numeric input leaves the net price empty.
        TextBox_nettopreis.Text = ""
        If TextBox_Bruttopreis.Text = "" Then Exit Sub
        If TextBox_Steuersatz.Text = "" Then Exit Sub
        If Not IsNumeric(TextBox_Bruttopreis.Text) OrElse Not IsNumeric(TextBox_Steuersatz.Text) Then Exit Sub

        ' Gross includes tax, so net = gross / (100 + rate) × 100: gross 119 at rate 19 gives 119
        ' / 119 × 100 = 100, shown with four decimals in the current culture's format.
        TextBox_nettopreis.Text = FormatNumber((TextBox_Bruttopreis.Text / (100 + TextBox_Steuersatz.Text)) * 100, 4)

    End Sub

    ''' <summary>
    ''' Both boxes trigger the same recalculation, so the net follows every keystroke in either.
    ''' </summary>
    Private Sub TextBox_Bruttopreis_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Bruttopreis.TextChanged

        BerechneSteuer()

    End Sub

    Private Sub TextBox_Steuersatz_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Steuersatz.TextChanged

        BerechneSteuer()

    End Sub

End Class
