Partial Public Class frm_Hauptform

    Private Sub btn_Tagesbericht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Tagesbericht.Click
        Dim Tag As Date = DateTimePicker_Berichte.Value.Date
        ErstelleBericht(Tag, Tag, "Tagesbericht")
    End Sub

    Private Sub btn_Monatsbericht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Monatsbericht.Click
        Dim Monatsanfang As New Date(DateTimePicker_Berichte.Value.Year, DateTimePicker_Berichte.Value.Month, 1)
        ErstelleBericht(Monatsanfang, Monatsanfang.AddMonths(1).AddDays(-1), "Monatsbericht")
    End Sub

    Private Sub btn_Jahresbericht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Jahresbericht.Click
        Dim Jahr As Integer = DateTimePicker_Berichte.Value.Year
        ErstelleBericht(New Date(Jahr, 1, 1), New Date(Jahr, 12, 31), "Jahresbericht")
    End Sub

    ''' <summary>
    ''' Builds the report into Panel_BerichteUmVPE. Berichterstellung loads the orders of the period
    ''' through the order list's loader, which leaves out paid orders while the order list shows
    ''' open orders only; the report counts all of them. It then empties the order list, so the
    ''' order area must load its list again on its next visit.
    ''' </summary>
    Private Sub ErstelleBericht(ByVal von As Date, ByVal bis As Date, ByVal Titel As String)
        Me.Cursor = Cursors.WaitCursor
        Dim NurOffene As Boolean = ZeigeNurOffeneAuftraege
        ZeigeNurOffeneAuftraege = False
        Berichterstellung(von, bis, Titel)
        ZeigeNurOffeneAuftraege = NurOffene
        AuftraegeGeladen = False
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Checkbox_Berichtdetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox_Berichtdetails.Click
        ' "Einzelaufträge nicht zeigen"; btn_berichte_Click reads it back on every visit.
        My.Settings.KeineBerichtsDetails = Checkbox_Berichtdetails.Checked
    End Sub

End Class
