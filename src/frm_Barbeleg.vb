''' <summary>
''' Confirms or cancels a cash payment through shared ZahlSumme and Zahlungabgebrochen, which are
''' read after the form closes. Load shows ZahlSumme and order data from AktuellerAuftrag(1); cancel
''' zeroes the sum, and confirm validates the entry first.
''' </summary>
Public Class frm_Barbeleg
    Private Sub btn_zahlungabbrechem_Click(sender As Object, e As EventArgs) Handles btn_zahlungabbrechem.Click
        Zahlungabgebrochen = True
        ZahlSumme = 0
        Me.Close()

    End Sub

    Private Sub btn_zahlungdurchfuehren_Click(sender As Object, e As EventArgs) Handles btn_zahlungdurchfuehren.Click

        If (TextBox_Abschlagsbetrag.Text = "") Then

            Exit Sub

        End If


        If IsNumeric(TextBox_Abschlagsbetrag.Text) Then


        Else

            lbl_Error.Text = "nicht numerisch"
            Exit Sub


        End If

        ' Only numeric text reaches here, and the string converts implicitly, so a zero written
        ' with decimals also stops.
        If TextBox_Abschlagsbetrag.Text = 0 Then

            lbl_Error.Text = "Nullbetrag"
            Exit Sub


        End If


        ' An amount above ZahlSumme closes as confirmed but keeps ZahlSumme, e.g. entering 60
        ' against 50 leaves 50.
        If Math.Round(CDbl(TextBox_Abschlagsbetrag.Text), 3) > Math.Round(ZahlSumme, 3) Then

            Zahlungabgebrochen = False

            Me.Close()


            Exit Sub

        End If


        Zahlungabgebrochen = False
        ' An equal or smaller entry becomes the new ZahlSumme.
        ZahlSumme = TextBox_Abschlagsbetrag.Text


        Me.Close()

    End Sub

    Private Sub frm_Barbeleg_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        TextBox_Abschlagsbetrag.Text = FormatNumber(ZahlSumme, 2)

        lbl_Gesamtbetrag.Text = FormatNumber(AktuellerAuftrag(1).Bruttobetrag, 2)

        lbl_Auftragsnummer.Text = AktuellerAuftrag(1).Auftragsnummer


    End Sub
End Class
