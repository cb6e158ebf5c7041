''' <summary>
''' Dialog for choosing how many labels to print and in which layout, exchanging both through the
''' shared values Etikettenanzahl_Druck and EtikettenFormular_Druck. Load reads them into the
''' controls. Print, also reached by Enter in the count field, writes the chosen values back, while
''' cancel writes zero and the saved default layout. Either button then closes the form.
''' </summary>
Public Class frm_Etikettendruck
    Private Sub btn_abbrechen_Click(sender As Object, e As EventArgs) Handles btn_abbrechen.Click
        ' Cancelling leaves a count of zero and restores the layout from settings instead of
        ' keeping the user's choice.
        Etikettenanzahl_Druck = 0
        EtikettenFormular_Druck = My.Settings.EtikettenLayout
        Me.Close()
    End Sub

    Private Sub btn_drucken_Click(sender As Object, e As EventArgs) Handles btn_drucken.Click
        ' The control's Decimal value is converted to Integer for the shared count.
        Etikettenanzahl_Druck = CInt(Me.NumericUpDown1.Value)
        EtikettenFormular_Druck = Me.ComboBox_Etikettenlayout.Text
        Me.Close()
    End Sub

    Private Sub frm_Etikettendruck_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The shared count must lie within the control's Minimum and Maximum, or this assignment
        ' throws.
        Me.NumericUpDown1.Value = Etikettenanzahl_Druck
        Me.ComboBox_Etikettendrucker.Text = My.Settings.Etikettendrucker

        ' Clearing first means the list only ever holds the layouts whose settings flags are set
        ' at this load.
        Me.ComboBox_Etikettenlayout.Items.Clear()
        If My.Settings.Etikette1_aktiv Then Me.ComboBox_Etikettenlayout.Items.Add("1 Barcode, Preis, Text, 30 * 60 mm")
        If My.Settings.Etikette2_aktiv Then Me.ComboBox_Etikettenlayout.Items.Add("2 Preis, Text, 30 * 60 mm")
        If My.Settings.Etikette3_aktiv Then Me.ComboBox_Etikettenlayout.Items.Add("3 Preis, Text, 20 * 60 mm")
        If My.Settings.Etikette4_aktiv Then Me.ComboBox_Etikettenlayout.Items.Add("4 Nur Barcode (60mm/29mm)")
        If My.Settings.Etikette5_aktiv Then Me.ComboBox_Etikettenlayout.Items.Add("5 Barcode, Text, 30 * 60 mm")
        If My.Settings.Etikette6_aktiv Then Me.ComboBox_Etikettenlayout.Items.Add("6 Preis, Text, (60mm/29mm)")
        If My.Settings.Etikette7_aktiv Then Me.ComboBox_Etikettenlayout.Items.Add("7 Barcode, Bild, Text, 30 * 60 mm")
        If My.Settings.Etikette8_aktiv Then Me.ComboBox_Etikettenlayout.Items.Add("8 Bild, Preis, Text, 30 * 60 mm")
        If My.Settings.Etikette9_aktiv Then Me.ComboBox_Etikettenlayout.Items.Add("9 Barcode, Bild, Preis, Text, 115 * 60 mm")

        ' The previously chosen layout text, or the default after a cancel, is shown again.
        Me.ComboBox_Etikettenlayout.Text = EtikettenFormular_Druck

        ' Selects the first character of the count so typing overwrites it.
        Me.NumericUpDown1.Select(0, 1)
    End Sub

    Private Sub NumericUpDown1_KeyUp(sender As Object, e As KeyEventArgs) Handles NumericUpDown1.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' PerformClick reuses the print handler, so Enter stores the values and closes exactly
            ' like the button.
            Me.btn_drucken.PerformClick()
        End If
    End Sub

    Private Sub ComboBox_Etikettenlayout_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Etikettenlayout.SelectedIndexChanged

    End Sub
End Class
