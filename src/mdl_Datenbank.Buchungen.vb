' Module routines that read and update several Jet database files in TelreNo_DatenOrdner, all
' opened with the same DatenbankPasswort. Each routine opens its own OleDbConnection, runs one or
' a few statements and closes it, so no connection outlives a call. The data covers the cash book,
' stock levels, purchase orders, orders, emails, customer turnover, report positions and the
' monthly zero-receipt check. Loaded purchase orders go into the shared Bestellungen array with
' AnzahlBestellungenGeladen as the count, and report positions go into
' AuftragsPositionenKundenVorschau with MaxPosInVorschau; both arrays are filled from index 1.
' Some values are bound as positional "?" parameters and others are written straight into the SQL
' text, so the order of AddWithValue calls must match the placeholders.
Imports System.Data.OleDb
Imports System.IO

Partial Module mdl_Datenbank


    ''' <summary>
    ''' Appends one cash-book row whose new balance is the last stored balance plus Summe, so every
    ''' entry depends on the row with the highest Belegnummer being the current balance. Example:
    ''' last Saldo 100 and Summe -30.456 round to -30.46, which is written as Abgang -30.46 and
    ''' Saldo 69.54.
    ''' </summary>
    Public Sub SchreibeKassenBuchEintrag(ByVal Summe As Double, ByVal Auftragsnr As String, ByVal Belegnr As Long)

        ' KassenBuch-DB

        ' Aktueller Saldo ermitteln
        Summe = Math.Round(Summe, 2)
        Dim Saldo_neu As Double
        Dim Zugang As Double
        Dim Abgang As Double
        ' Stays 0 when the table is empty, so the first entry's balance equals Summe.
        Dim aktuellerSaldo As Double = 0.0
        Dim ReaderKassenBuch As OleDbDataReader
        Dim conKassenBuch As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Kassenbuch_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim comKassenBuch As OleDbCommand = New OleDbCommand()
        comKassenBuch.Connection = conKassenBuch
        ' The balance is taken from the highest Belegnummer, not the latest date, so rows must be
        ' numbered in booking order.
        comKassenBuch.CommandText = "SELECT Top 1 Saldo FROM kassenbuch ORDER BY Belegnummer DESC"
        conKassenBuch.Open()
        ReaderKassenBuch = comKassenBuch.ExecuteReader
        Do While ReaderKassenBuch.Read()
            aktuellerSaldo = ReaderKassenBuch("Saldo")
        Loop
        ReaderKassenBuch.Close()
        ' Geldzugang umrechnen und Saldo in KassenBuch_DB schreiben
        comKassenBuch.Dispose()
        ' A Summe of exactly 0 takes the Else branch and writes 0 for both Zugang and Abgang. For
        ' negative sums Abgang keeps the minus sign instead of being stored as a positive amount.
        If Summe > 0 Then
            Zugang = Summe
            Abgang = 0
            Saldo_neu = aktuellerSaldo + Summe
        Else
            Zugang = 0
            Abgang = Summe
            Saldo_neu = aktuellerSaldo + Summe
        End If
        ' Zugang in Kassenbuch eintragen
        Dim KassenText As String = "Barbeleg " & Belegnr.ToString
        ' A Belegnr of 0 produces an empty receipt text instead of "Barbeleg 0".
        If Belegnr = 0 Then KassenText = ""
        ' Date, Zugang, Abgang and Saldo are written as quoted text from ToString under the
        ' current culture. The other four columns are "?" placeholders filled in order by the
        ' parameters below.
        Dim sql As String = "INSERT INTO kassenbuch (" &
            "Auftragsnummer, " &
            "Belegdatum, " &
            "Zugang, " &
            "Abgang, " &
            "Saldo, " &
            "Buchungstext, " &
            "Buchungstext_Zusatz, " &
            "Benutzer" &
            ") values  (?, '" &
            Now.ToString & "','" &
            Zugang.ToString & "','" &
            Abgang.ToString & "','" &
            Saldo_neu.ToString & "',?,?,?);"
        comKassenBuch = New OleDbCommand(sql, conKassenBuch)
        ' OleDb binds "?" by position, so these four values go to Auftragsnummer, Buchungstext,
        ' Buchungstext_Zusatz and Benutzer in that order. Auftragsnr therefore fills both of the
        ' first two columns, and KassenText goes to Buchungstext_Zusatz.
        comKassenBuch.Parameters.AddWithValue("?", If(Auftragsnr, ""))
        comKassenBuch.Parameters.AddWithValue("?", If(Auftragsnr, ""))
        comKassenBuch.Parameters.AddWithValue("?", KassenText)
        ' The user name comes from the shared Mitarbeiter array at index AktuellerBenutzer, with
        ' an empty string when the name is Nothing.
        comKassenBuch.Parameters.AddWithValue("?", If(Mitarbeiter(AktuellerBenutzer).Name, ""))
        Try
            comKassenBuch.ExecuteNonQuery()
            comKassenBuch.Dispose()
        Catch
            ' On the first failure the user is told the database is busy, Warte(2) is called and
            ' the insert is run once more. If that second attempt also throws, the exception
            ' leaves the method after Finally has closed the connection.
            MsgBox("200 - Kassenbuch-Datenbank beschäftigt. Bitte klicken Sie auf 'OK' um fortzufahren!", MsgBoxStyle.Information, "Datenbank beschäftigt")
            Warte(2)
            comKassenBuch.ExecuteNonQuery()
            comKassenBuch.Dispose()
        Finally
            conKassenBuch.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Adds menge to the stock of one article, or subtracts it when menge is negative. Only rows
    ''' flagged lagerartikel=1 change, so a non-stock or unknown article number leaves the database
    ''' as it was.
    ''' </summary>
    Public Sub Lagerbuchung(ByVal artnr As String, ByVal menge As Double)

        ' Wareneingänge buchen
        Dim con As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Artikel_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim com As OleDbCommand = New OleDbCommand()
        com.Connection = con
        Dim sql As String
        Dim tries As Integer = 0
        ' Opening is tried up to 10 times with Warte(2) between attempts. After the tenth failure
        ' the GoTo skips the update entirely, and the caller is not told.
        Do
            Try
                con.Open()
            Catch
                con.Close()
                Warte(2)
                tries += 1
                If tries < 10 Then
                    Continue Do
                Else
                    GoTo Aktualisierung_Ende
                End If
            End Try
            Exit Do
        Loop

        ' The number is placed in the SQL text with its decimal comma turned into a dot. Negative
        ' values already carry their minus sign, so -2,5 becomes "bestand-2.5" and 3 becomes
        ' "bestand+3".
        If menge < 0 Then
            sql = "UPDATE artikel SET bestand = bestand" & Replace(menge.ToString, ",", ".") & " WHERE artikelnummer=? and lagerartikel=1;"
        Else
            sql = "UPDATE artikel SET bestand = bestand+" & Replace(menge.ToString, ",", ".") & " WHERE artikelnummer=? and lagerartikel=1;"
        End If

        com = New OleDbCommand(sql, con)
        com.Parameters.AddWithValue("?", If(artnr, ""))
        ' Finally closes the connection even if the update throws, but the exception itself still
        ' propagates to the caller.
        Try
            com.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
Aktualisierung_Ende:
        con.Close()
        com.Dispose()

    End Sub

    ''' <summary>
    ''' Returns how many article rows carry this number, so 0 means it is free and any higher value
    ''' means it is taken. Mode=Read opens the file read-only.
    ''' </summary>
    Public Function ExistiertDieseArtikelnummerBereits(ByVal Artikel As String) As Long

        Dim con As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Artikel_DB.erp2") & ";Mode=Read; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        con.Open()
        Dim sqlC As String = "SELECT COUNT(artikelnummer) FROM artikel WHERE artikelnummer=?"
        Dim com As OleDbCommand = New OleDbCommand(sqlC, con)
        com.Parameters.AddWithValue("?", If(Artikel, ""))
        ExistiertDieseArtikelnummerBereits = com.ExecuteScalar
        con.Close()
        com.Dispose()

    End Function

    ''' <summary>
    ''' Loads up to 4999 purchase-order rows, newest order date first, into Bestellungen starting at
    ''' index 1. Index 0 stays empty.
    ''' </summary>
    Public Sub LadeBestellungen(ByVal Suchbegriff As String)

        Dim conBest As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Bestellungen_DB.erp2") & ";Mode=Read ; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim comBest As OleDbCommand = New OleDbCommand()
        comBest.Connection = conBest
        conBest.Open()
        ' An empty search term loads the newest orders unfiltered. Otherwise the term is wrapped
        ' in "%" for a substring match on serial numbers, order number and delivery note number,
        ' and it is added three times because each "?" needs its own positional parameter.
        If Suchbegriff = "" Then
            comBest.CommandText = "SELECT TOP 5000 * From bestellung ORDER by bestelldatum DESC"
        Else
            comBest.CommandText = "SELECT TOP 5000 * From bestellung WHERE (Seriennummern like ? or bestellnummer like ? or lieferscheinnummer like ?) ORDER by bestelldatum DESC"
            comBest.Parameters.AddWithValue("?", "%" & Suchbegriff & "%")
            comBest.Parameters.AddWithValue("?", "%" & Suchbegriff & "%")
            comBest.Parameters.AddWithValue("?", "%" & Suchbegriff & "%")
        End If
        Dim ReaderBestell As OleDbDataReader = comBest.ExecuteReader()
        ' Recreating the array discards earlier results, so callers always see only this search.
        ' Its bounds 0 to 5000 give 5001 slots.
        Bestellungen = New BestellungenStruct(5000) {}
        Dim zähler As Integer = 1
        ' And evaluates both sides, so Read is called before the count check. The loop stops at
        ' index 4999 even though the query returns up to 5000 rows.
        Do While ReaderBestell.Read() And zähler < 5000
            Bestellungen(zähler).Bestellnummer = ReaderBestell("Bestellnummer").ToString
            ' The date and number columns are assigned without ToString, so a NULL in
            ' Bestelldatum, Menge, EK or Lieferscheindatum throws during the conversion.
            Bestellungen(zähler).Bestelldatum = ReaderBestell("Bestelldatum")
            Bestellungen(zähler).Menge = ReaderBestell("Menge")
            Bestellungen(zähler).EK = ReaderBestell("EK")
            Bestellungen(zähler).Artikelnummer = ReaderBestell("Artikelnummer").ToString
            Bestellungen(zähler).Artikelbezeichnung = ReaderBestell("Artikelbezeichnung").ToString
            Bestellungen(zähler).Seriennummern = ReaderBestell("Seriennummern").ToString
            Bestellungen(zähler).Bearbeiter = ReaderBestell("Bearbeiter").ToString
            Bestellungen(zähler).Lieferantennummer = ReaderBestell("Lieferantennummer").ToString
            Bestellungen(zähler).Lieferantenname = ReaderBestell("Lieferantenname").ToString
            Bestellungen(zähler).Lieferscheinnummer = ReaderBestell("Lieferscheinnummer").ToString
            Bestellungen(zähler).Lieferscheindatum = ReaderBestell("Lieferscheindatum")
            zähler += 1
        Loop
        ' zähler points one past the last filled slot. For example, 3 rows leave it at 4, and it
        ' is reduced to 3 here to give the count.
        zähler -= 1
        AnzahlBestellungenGeladen = zähler
        ReaderBestell.Close()
        conBest.Close()
        comBest.Dispose()

    End Sub

    ''' <summary>
    ''' Loads only the date, quantity, purchase price and article number columns for one article,
    ''' newest first, so the purchase-price history of that article can be read from Bestellungen.
    ''' The other fields of each entry keep their default values.
    ''' </summary>
    Public Sub LadeArtikelEKAusBestellungen(ByVal Artikelnummer As String)

        ' The array is cleared before the empty check. With an empty Artikelnummer the array ends
        ' up empty and AnzahlBestellungenGeladen is set to 0.
        Bestellungen = New BestellungenStruct(5000) {}
        If Artikelnummer = "" Then AnzahlBestellungenGeladen = 0 : Exit Sub
        Dim conBest As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Bestellungen_DB.erp2") & ";Mode=Read ; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim comBest As OleDbCommand = New OleDbCommand()
        comBest.Connection = conBest
        conBest.Open()
        comBest.CommandText = "SELECT TOP 5000 * From bestellung WHERE Artikelnummer = ? ORDER by bestelldatum DESC"
        comBest.Parameters.AddWithValue("?", Artikelnummer)
        Dim ReaderBestell As OleDbDataReader = comBest.ExecuteReader()
        Dim zähler As Integer = 1
        ' The same limit of 4999 entries and the same count correction as in LadeBestellungen
        ' apply here.
        Do While ReaderBestell.Read() And zähler < 5000
            Bestellungen(zähler).Bestelldatum = ReaderBestell("Bestelldatum")
            Bestellungen(zähler).Menge = ReaderBestell("Menge")
            Bestellungen(zähler).EK = ReaderBestell("EK")
            Bestellungen(zähler).Artikelnummer = ReaderBestell("Artikelnummer").ToString
            Bestellungen(zähler).Lieferscheindatum = ReaderBestell("Lieferscheindatum")
            zähler += 1
        Loop
        zähler -= 1
        AnzahlBestellungenGeladen = zähler
        ReaderBestell.Close()
        conBest.Close()
        comBest.Dispose()

    End Sub

    ''' <summary>
    ''' Writes one Bestellung row for each position in BestellPositionen from 1 to
    ''' MaxAuftragsPosAnzeige that has both a description and a non-zero incoming quantity. The
    ''' header values passed in are repeated on every row.
    ''' </summary>
    Public Sub SchreibeBestellungen(ByVal Bestellnummer As String, ByVal Bestelldatum As DateTime, ByVal Lieferscheinnummer As String, ByVal Lieferscheindatum As DateTime, ByVal Lieferantenname As String, ByVal Bearbeiter As String)

        Dim conBest As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Bestellungen_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim comBest As OleDbCommand = New OleDbCommand()
        comBest.Connection = conBest
        conBest.Open()
        Dim sql As String
        Dim i As Integer
        For i = 1 To MaxAuftragsPosAnzeige
            If Not BestellPositionen(i).Artikelbezeichnung = "" And Not BestellPositionen(i).Lagerzugang_Zugang = 0 Then
                ' Order date, quantity, purchase price and delivery-note date are written into the
                ' SQL text. The quantity and price have their decimal comma replaced by a dot, and
                ' the dates are quoted culture-formatted strings. lieferantennummer always
                ' receives an empty string literal.
                sql = "INSERT INTO Bestellung (" &
                      "bestellnummer, " &
                      "bestelldatum, " &
                      "menge, " &
                      "ek, " &
                      "artikelnummer, " &
                      "artikelbezeichnung, " &
                      "seriennummern, " &
                      "bearbeiter, " &
                      "lieferantennummer, " &
                      "lieferantenname, " &
                      "lieferscheinnummer" &
                      ", lieferscheindatum" &
                      ") values (" &
                      "?, " &
                      "'" & Bestelldatum.ToString & "', " &
                      "" & Replace(BestellPositionen(i).Lagerzugang_Zugang.ToString, ",", ".") & ", " &
                      "" & Replace(BestellPositionen(i).Einkaufspreis.ToString, ",", ".") & ", " &
                      "?, " &
                      "?, " &
                      "?, " &
                      "?, '" &
                      "', ?, ?, '" &
                      Lieferscheindatum.ToString & "');"
                ' A new command is built for each row, and its seven parameters must follow the
                ' placeholder order: order number, article number, description, serial number,
                ' editor, supplier name, delivery note number.
                comBest = New OleDbCommand(sql, conBest)
                comBest.Parameters.AddWithValue("?", If(Bestellnummer, ""))
                comBest.Parameters.AddWithValue("?", If(BestellPositionen(i).Artikelnummer, ""))
                comBest.Parameters.AddWithValue("?", BestellPositionen(i).Artikelbezeichnung)
                comBest.Parameters.AddWithValue("?", If(BestellPositionen(i).Seriennummer, ""))
                comBest.Parameters.AddWithValue("?", If(Bearbeiter, ""))
                comBest.Parameters.AddWithValue("?", If(Lieferantenname, ""))
                comBest.Parameters.AddWithValue("?", If(Lieferscheinnummer, ""))
                comBest.ExecuteNonQuery()
            End If
        Next
        conBest.Close()
        comBest.Dispose()

    End Sub

    ''' <summary>
    ''' Marks an order as archived by setting aktiv to 1. AendereAuftragFarbe relies on this value
    ''' to leave archived orders alone.
    ''' </summary>
    Public Sub ArchiviereAuftrag(ByVal Auftragsnummer As String)

        Dim con As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Auftraege_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim com As OleDbCommand
        Dim sql As String
        Dim tries As Integer = 0
        con.Open()
        sql = "UPDATE Auftrag SET aktiv=1 WHERE Auftragsnummer=?;"
        com = New OleDbCommand(sql, con)
        com.Parameters.AddWithValue("?", If(Auftragsnummer, ""))
        com.ExecuteNonQuery()
        con.Close()
        com.Dispose()

    End Sub

    ''' <summary>
    ''' Keeps the colour number in the aktiv column, but the aktiv&lt;&gt;1 condition means archived
    ''' orders are never recoloured. Passing 1 writes the same value that ArchiviereAuftrag uses.
    ''' </summary>
    Public Sub AendereAuftragFarbe(ByVal Auftragsnummer As String, ByVal Farbnummer As Integer)

        Dim con As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Auftraege_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim com As OleDbCommand
        Dim sql As String
        Dim tries As Integer = 0
        con.Open()
        ' The colour is an Integer, so putting it straight into the SQL text always yields a plain
        ' number.
        sql = "UPDATE Auftrag SET aktiv=" & Farbnummer.ToString & " WHERE Auftragsnummer=? AND aktiv<>1;"
        com = New OleDbCommand(sql, con)
        com.Parameters.AddWithValue("?", If(Auftragsnummer, ""))
        com.ExecuteNonQuery()
        con.Close()
        com.Dispose()

    End Sub

    ''' <summary>
    ''' Returns the stored body of the email with this UniqueID. It is an empty string when no row
    ''' matches, and when several rows match the last one read wins.
    ''' </summary>
    Public Function LadeEmailInhalt(ByVal IDSTring As String) As String

        Dim conMail As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Mail_DB.erp2") & ";Mode=Read ; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim comMail As OleDbCommand = New OleDbCommand()
        comMail.Connection = conMail
        conMail.Open()
        comMail.CommandText = "SELECT * From emails WHERE UniqueID = ?"
        comMail.Parameters.AddWithValue("?", If(IDSTring, ""))
        Dim ReaderKD As OleDbDataReader = comMail.ExecuteReader()
        Dim Mailinhalt As String = ""
        Do While ReaderKD.Read()
            Mailinhalt = ReaderKD("Inhalt").ToString
        Loop
        ReaderKD.Close()
        conMail.Close()
        comMail.Dispose()
        Return Mailinhalt

    End Function

    ''' <summary>
    ''' Moves an email to another folder by rewriting its Mailordner. The parameters are added in
    ''' the order SET value, then WHERE key, to match the placeholders.
    ''' </summary>
    Public Sub ArchiviereEmail(ByVal UniqueID As String, ByVal Mailordner As String)

        Dim con As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Mail_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim com As OleDbCommand
        Dim sql As String = ""
        con.Open()
        sql = "UPDATE emails SET Mailordner=? WHERE uniqueID=?;"
        com = New OleDbCommand(sql, con)
        com.Parameters.AddWithValue("?", If(Mailordner, ""))
        com.Parameters.AddWithValue("?", If(UniqueID, ""))
        com.ExecuteNonQuery()
        con.Close()
        com.Dispose()

    End Sub

    ''' <summary>
    ''' Adds Summe to a customer's stored Gesamtumsatz by reading the old value and writing back the
    ''' sum. Example: a stored 1200.5 plus 99.5 writes 1300. An unknown customer number changes
    ''' nothing.
    ''' </summary>
    Public Sub AktualisiereKundenUmsatz(ByVal KdNr As String, ByVal Summe As Double)

        Dim oldSumme As Double = 0.0
        Dim Datensatz As Boolean = False
        Dim conKunden As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Kunden_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim comKunden As OleDbCommand = New OleDbCommand()
        comKunden.Connection = conKunden
        comKunden.CommandText = "SELECT TOP 1 * FROM Kunden WHERE kundennummer = ?"
        comKunden.Parameters.AddWithValue("?", If(KdNr, ""))
        conKunden.Open()
        Dim ReaderKunden As OleDbDataReader = comKunden.ExecuteReader()
        Do While ReaderKunden.Read()
            ' A NULL Gesamtumsatz throws here during the conversion to Double.
            oldSumme = ReaderKunden("Gesamtumsatz")
            Datensatz = True
        Loop
        ReaderKunden.Close()
        If Datensatz = True Then
            Summe += oldSumme
            ' The new total is written as quoted text from ToString under the current culture, in
            ' a separate statement from the read, on the same open connection.
            Dim sql As String = "UPDATE Kunden SET Gesamtumsatz='" & Summe.ToString & "' WHERE Kundennummer=?;"
            comKunden = New OleDbCommand(sql, conKunden)
            comKunden.Parameters.AddWithValue("?", If(KdNr, ""))
            comKunden.ExecuteNonQuery()
        End If
        conKunden.Close()
        comKunden.Dispose()

    End Sub

    ''' <summary>
    ''' Fills AuftragsPositionenKundenVorschau with up to 49999 order positions of type 1 or 3 whose
    ''' order date lies within the given days, and sets MaxPosInVorschau to their count. The main
    ''' form shows a wait cursor while this runs.
    ''' </summary>
    Public Sub LadeAuftragsPositionenFuerBericht(ByVal von As DateTime, ByVal bis As DateTime)

        frm_Hauptform.Cursor = Cursors.WaitCursor
        MaxPosInVorschau = 0
        Dim conPos As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Auftraege_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim comPos As OleDbCommand = New OleDbCommand()
        comPos.Connection = conPos
        conPos.Open()
        ' ReDim without Preserve clears all earlier positions before loading.
        ReDim AuftragsPositionenKundenVorschau(50000)
        Dim ReaderPos As OleDbDataReader
        Dim n As Integer = 1
        ' Only the date parts of von and bis are used, widened to 00:00:00 and 23:59:59. With von
        ' equal to bis, every position from that one day is included.
        comPos.CommandText = "SELECT TOP 50000 * FROM Artikel WHERE (Auftragsdatum BETWEEN #" & von.ToString("yyyy-MM-dd") & " 00:00:00# AND #" & bis.ToString("yyyy-MM-dd") & " 23:59:59#) AND (Auftragsart = 1 OR Auftragsart = 3)"
        ReaderPos = comPos.ExecuteReader()
        Do While ReaderPos.Read() And n < 50000
            AuftragsPositionenKundenVorschau(n).Auftragsnummer = ReaderPos("auftragsnummer").ToString
            AuftragsPositionenKundenVorschau(n).Menge = ReaderPos("Menge")
            AuftragsPositionenKundenVorschau(n).Preis = ReaderPos("Preis")
            AuftragsPositionenKundenVorschau(n).Normalpreis = ReaderPos("Normalpreis")
            AuftragsPositionenKundenVorschau(n).Artikelnummer = ReaderPos("Artikelnummer").ToString
            AuftragsPositionenKundenVorschau(n).Artikelbezeichnung = ReaderPos("Artikelbezeichnung").ToString
            AuftragsPositionenKundenVorschau(n).Warengruppe = ReaderPos("Warengruppe").ToString
            AuftragsPositionenKundenVorschau(n).Auftragsart = ReaderPos("Auftragsart")
            n += 1
        Loop
        ReaderPos.Close()
        ' n is one past the last filled index, so for example 10 rows give n = 11 and
        ' MaxPosInVorschau = 10.
        MaxPosInVorschau = n - 1
        conPos.Close()
        comPos.Dispose()
        frm_Hauptform.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Checks whether a zero-amount receipt exists for the current month. If not, it looks at the
    ''' last receipt of the previous month and warns when that one is not a zero receipt.
    ''' </summary>
    Public Sub PruefeObNullbelegErstelltWurde()

        ' Prüfen ob Nullbeleg erstellt wurde
        Dim nullbelegDatum As DateTime
        ' SpeedUpString is appended to the connection string here, unlike in the other routines.
        Dim con As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Fiscal_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";" & SpeedUpString)
        Dim com As OleDbCommand = New OleDbCommand()
        com.Connection = con
        ' Fetch last creation of nullbeleg -----------------------------------------------------------
        con.Open()
        Dim reader As OleDbDataReader
        Dim nullbelegBetrag As Double = 0.0
        com.CommandText = "SELECT TOP 1 * From Kommunikation WHERE betrag=0 ORDER by Barbelegnummer DESC"
        reader = com.ExecuteReader()
        ' If no zero receipt exists, nullbelegDatum keeps the default DateTime value, which never
        ' matches the current month, so the check continues.
        Do While reader.Read()
            nullbelegDatum = reader("datum")
        Loop
        reader.Close()
        ' Comparing "MM.yyyy" strings means any zero receipt dated in the current month and year
        ' ends the check without a message.
        If Format(Now, "MM.yyyy") = Format(nullbelegDatum, "MM.yyyy") Then
            con.Close()
            com.Dispose()
            Exit Sub
        End If
        Dim i As Integer = 0
        Dim j As Integer = 0
        ' Works out the previous month. In January this is month 12 of the previous year;
        ' otherwise it is the month before in the same year.
        If Format(Now, "MM") = "01" Then
            j = Year(Now) - 1
            i = 12
        Else
            i = Month(Now) - 1
            j = Year(Now)
        End If

        ' last Barbeleg ermitteln
        com.CommandText = "SELECT TOP 1 * From Kommunikation WHERE datum like '%" & Format(i, "00") & "." & Format(j, "0000") & "%' ORDER by Barbelegnummer DESC"
        reader = com.ExecuteReader()
        Do While reader.Read()
            nullbelegBetrag = reader("betrag")
        Loop
        reader.Close()
        ' The warning appears only when the last receipt of the previous month has a non-zero
        ' amount. If no receipt was found at all, the amount stays 0 and nothing is shown.
        If Not nullbelegBetrag = 0 Then ' Kein Nullbeleg vorhanden - neu erstellen lassen
            MessageBox.Show("Es wurde noch kein Nullbeleg erstellt!" & vbNewLine & vbNewLine & "Bitte vor dem nächsten Barbeleg einen Nullbeleg erstellen!", "Fiscal-Nullbeleg noch nicht erstellt", MessageBoxButtons.OK, MessageBoxIcon.Information)
            con.Close()
            com.Dispose()
            Exit Sub
        End If
        con.Close()
        com.Dispose()
        Exit Sub
        ' Ende Nullbeleg-Prüfing

    End Sub

    ''' <summary>
    ''' Deletes orders and their positions whose order date lies between a fixed lower bound and
    ''' January 1 of the given year, both ends included. The two DELETE statements run one after the
    ''' other without a transaction.
    ''' </summary>
    Public Sub LoescheAuftragAelterAls(ByVal Jahr As String)

        Dim conAuft As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Auftraege_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        conAuft.Open()
        ' CInt throws when Jahr is not numeric, before anything is deleted. The #mm/dd/yyyy#
        ' literal is read by Jet as month first.
        Dim sql As String = "DELETE * FROM Auftrag WHERE Auftragsdatum BETWEEN #01/01/2006# AND #01/01/" & CInt(Jahr).ToString & "#"
        Dim komAuft As OleDbCommand = New OleDbCommand(sql, conAuft)
        komAuft.ExecuteNonQuery()
        komAuft.Dispose()
        ' The position rows in the Artikel table are removed with the same date range as the
        ' orders.
        sql = "DELETE * FROM Artikel WHERE Auftragsdatum BETWEEN #01/01/2006# AND #01/01/" & CInt(Jahr).ToString & "#"
        komAuft = New OleDbCommand(sql, conAuft)
        komAuft.ExecuteNonQuery()
        komAuft.Dispose()
        conAuft.Close()
        komAuft.Dispose()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Resets Gesamtumsatz to 0 for every customer with a single UPDATE and no WHERE clause.
    ''' </summary>
    Public Sub LoescheAlleKundenUmsaetze()

        Dim oldSumme As Double = 0.0
        Dim Datensatz As Boolean = False
        Dim conKunden As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Kunden_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        conKunden.Open()
        Dim sql As String = "UPDATE Kunden SET Gesamtumsatz=0;"
        Dim comKunden As OleDbCommand = New OleDbCommand(sql, conKunden)
        comKunden.ExecuteNonQuery()
        conKunden.Close()
        comKunden.Dispose()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Returns how many customer rows carry this number, so 0 means the number is free. The
    ''' connection is opened read-only.
    ''' </summary>
    Public Function ExistiertDieseKundennummerBereits(ByVal Kundennummer As String) As Long

        Dim con As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Kunden_DB.erp2") & ";Mode=Read; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        con.Open()
        Dim sqlC As String = "SELECT COUNT(kundennummer) FROM kunden WHERE kundennummer=?"
        Dim com As OleDbCommand = New OleDbCommand(sqlC, con)
        com.Parameters.AddWithValue("?", If(Kundennummer, ""))
        ExistiertDieseKundennummerBereits = com.ExecuteScalar
        con.Close()
        com.Dispose()

    End Function

End Module
