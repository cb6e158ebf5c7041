' Reads and writes the program's Jet database files (.erp2) through OleDb, with each routine
' opening its own connection built from TelreNo_DatenOrdner and DatenbankPasswort and closing it
' at the end. Follow-up items move between the Wiedervorlagen table and the shared Wiedervorlagen
' array: they are loaded with filters, saved by deleting and reinserting a row, and deleted one at
' a time or by an archive sweep. Product groups and number ranges are written back in full from
' their arrays, and a one-time schema step moves order serial numbers into a memo column.
' Cash-book rows, the latest cash balance, an article's order history and fiscal receipts are read
' into module-level arrays from index 1. Callers read the matching shared counter after a load to
' know how many slots are filled.
Imports System.IO
Imports System.Data.OleDb

Partial Module mdl_Datenbank

    ''' <summary>
    ''' Builds one SELECT from a search text, a period keyword and a sort code, then fills
    ''' Wiedervorlagen. Sortierung 1 sorts by due date, 2 by category, 3 by editor, and any other
    ''' value by Nummer. Zeitraum "suche" ignores Suchstring and uses GlobalSuchString instead.
    ''' </summary>
    Sub LadeWiedervorlagen(Suchstring As String, Zeitraum As String, Sortierung As Integer)
        ' Mode=Read opens the file read-only, unlike the routines below that write to the same
        ' file.
        Dim DB_Connection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Wiedervorlagen_DB.erp2") & ";Mode=Read ; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim DB_Command As New OleDbCommand
        DB_Command.Connection = DB_Connection
        Dim DB_Reader As OleDbDataReader
        Dim Zaehler As Integer = 0
        Dim SQL As String

        ' Discards the previous load before any database access, so after a failed open the array
        ' is empty while MaxWiedervorlagenGeladen still holds its old value.
        ReDim Wiedervorlagen(MaxWiederVorlagenAnzahl)

        ' Tries to open up to 10 times with a half-second pause between tries, for example while
        ' another process holds the file. After the tenth failure it jumps to Ende and reads
        ' nothing.
        Do
            Try
                DB_Connection.Open()
            Catch
                DB_Connection.Close()
                Warte(0.5)
                Zaehler += 1
                If Zaehler >= 10 Then GoTo Ende
                Continue Do
            End Try
            ' Reached only after Open succeeded.
            Exit Do
        Loop

        Dim TempSQLSort As String = "Nummer"
        Select Case Sortierung
            Case 1
                TempSQLSort = "FaelligkeitAlsDatum"
            Case 2
                TempSQLSort = "Kategorie"
            Case 3
                TempSQLSort = "Bearbeiter"
        End Select

        Dim TempSearchstring As String = ""
        ' Doubling single quotes stops a quote in the search text from ending the SQL string
        ' literal.
        Suchstring = Replace(Suchstring, "'", "''")
        ' The text is matched as a substring in four columns, so "Meier" finds any row whose
        ' editor, content, title or reference contains it.
        If Suchstring <> "" Then TempSearchstring = " WHERE (Bearbeiter like '%" & Suchstring & "%' or Inhalt like '%" & Suchstring & "%' or Titel like '%" & Suchstring & "%' or Referenz like '%" & Suchstring & "%')"

        Dim TempSQLZeitraum As String = "" ' oder "alle"
        Select Case Zeitraum
            Case "heute"
                ' Faelligkeit is matched as text in dd.MM.yyyy form, not as a date. "heute" covers
                ' today and the three days before it, so items that became due in the last three
                ' days stay visible.
                TempSQLZeitraum = "(Faelligkeit like '%" & Now.ToString("dd.MM.yyyy") & "%' or Faelligkeit like '%" & Now.AddDays(-1).ToString("dd.MM.yyyy") & "%' or Faelligkeit like '%" & Now.AddDays(-2).ToString("dd.MM.yyyy") & "%' or Faelligkeit like '%" & Now.AddDays(-3).ToString("dd.MM.yyyy") & "%')"
            Case "nächsten Monat"
                ' The pattern ".MM.yyyy" leaves the day open, so every due date in the following
                ' month matches.
                TempSQLZeitraum = "Faelligkeit like '%" & Now.AddMonths(1).ToString(".MM.yyyy") & "%'"
            Case "diesen Monat"
                TempSQLZeitraum = "Faelligkeit like '%" & Now.ToString(".MM.yyyy") & "%'"
            Case "alle"
                TempSQLZeitraum = ""
            ' Jet expects date literals as #MM/dd/yyyy#. In a .NET format string "/" becomes the
            ' culture's date separator, which can be a dot, so Replace restores the slashes.
            Case "Archiv"
                ' Zeige alle Wiedervorlagen, die seit dem Jahr 2018 fällig waren
                TempSQLZeitraum = "FaelligkeitAlsDatum BETWEEN #01/01/2018# AND #" & Now.ToString("MM/dd/yyyy").Replace(".", "/") & "#"
        End Select


        ' The search clause already starts with WHERE, so the period clause gets AND. Without a
        ' search it gets its own WHERE, and with neither clause the query has no filter.
        If TempSearchstring <> "" And TempSQLZeitraum <> "" Then
            TempSQLZeitraum = " AND " & TempSQLZeitraum
        End If

        If TempSearchstring = "" And TempSQLZeitraum <> "" Then
            TempSQLZeitraum = " WHERE " & TempSQLZeitraum
        End If

        ' TOP 2000 limits how much Jet returns, before the array size limits it again.
        SQL = "SELECT TOP 2000 * From wiedervorlagen" & TempSearchstring & TempSQLZeitraum & " ORDER by " & TempSQLSort
        ' "suche" matches no Case above, so TempSQLZeitraum stays empty and this whole statement
        ' replaces the one just built. It searches three columns, leaving out the editor.
        If Zeitraum = "suche" Then SQL = "SELECT TOP 2000 * From wiedervorlagen WHERE (Inhalt like '%" & Replace(GlobalSuchString, "'", "''") & "%' or Titel like '%" & Replace(GlobalSuchString, "'", "''") & "%' or Referenz like '%" & Replace(GlobalSuchString, "'", "''") & "%') ORDER by " & TempSQLSort

        DB_Command.CommandText = SQL
        DB_Reader = DB_Command.ExecuteReader()
        ' Slot 0 stays unused and rows fill from index 1. Up to 2000 rows can arrive (Jet adds
        ' ties at the TOP cut), and reading stops once MaxWiederVorlagenAnzahl rows are stored.
        MaxWiedervorlagenGeladen = 1

        ' Each column is copied only when it is not DBNull. Otherwise the field keeps whatever the
        ' slot held after the ReDim.
        While MaxWiedervorlagenGeladen <= MaxWiederVorlagenAnzahl AndAlso DB_Reader.Read()
            If Not IsDBNull(DB_Reader("Nummer")) Then Wiedervorlagen(MaxWiedervorlagenGeladen).Nummer = CLng(DB_Reader("Nummer"))
            If Not IsDBNull(DB_Reader("Faelligkeit")) Then Wiedervorlagen(MaxWiedervorlagenGeladen).Faelligkeit = DB_Reader("Faelligkeit").ToString
            If Not IsDBNull(DB_Reader("Kategorie")) Then Wiedervorlagen(MaxWiedervorlagenGeladen).Kategorie = DB_Reader("Kategorie").ToString
            If Not IsDBNull(DB_Reader("Referenz")) Then Wiedervorlagen(MaxWiedervorlagenGeladen).Referenz = DB_Reader("Referenz").ToString
            If Not IsDBNull(DB_Reader("Titel")) Then Wiedervorlagen(MaxWiedervorlagenGeladen).Titel = DB_Reader("Titel").ToString
            If Not IsDBNull(DB_Reader("Inhalt")) Then Wiedervorlagen(MaxWiedervorlagenGeladen).Inhalt = DB_Reader("Inhalt").ToString
            If Not IsDBNull(DB_Reader("Bearbeiter")) Then Wiedervorlagen(MaxWiedervorlagenGeladen).Bearbeiter = DB_Reader("Bearbeiter").ToString
            If Not IsDBNull(DB_Reader("erstelltam")) Then Wiedervorlagen(MaxWiedervorlagenGeladen).erstelltam = CDate(DB_Reader("erstelltam"))
            If Not IsDBNull(DB_Reader("flag")) Then Wiedervorlagen(MaxWiedervorlagenGeladen).flag = CInt(DB_Reader("flag"))
            If Not IsDBNull(DB_Reader("erledigt")) Then Wiedervorlagen(MaxWiedervorlagenGeladen).erledigt = CBool(DB_Reader("erledigt"))
            If Not IsDBNull(DB_Reader("FaelligkeitAlsDatum")) Then Wiedervorlagen(MaxWiedervorlagenGeladen).FaelligkeitAlsDatum = CDate(DB_Reader("FaelligkeitAlsDatum"))
            MaxWiedervorlagenGeladen += 1
        End While
        ' The counter ends one past the last stored row, so the decrement turns it into the row
        ' count. Three rows leave it at 4 and then 3, and no rows leave 0.
        MaxWiedervorlagenGeladen -= 1
        DB_Reader.Close()
' Reached both after a normal read and after the failed open attempts, so Close also runs on a
' connection that never opened.
Ende:
        DB_Connection.Close()
        DB_Command.Dispose()
    End Sub

    ''' <summary>
    ''' Saves by deleting the row with the slot's Nummer and inserting a new row. Nummer is not in
    ''' the insert list, so the stored number comes from the table, and the in-memory Nummer is not
    ''' updated until the next load.
    ''' </summary>
    Sub SpeichereWiedervorlage(WiedervorlagenIndex As Integer)
        ' Speichere Wiedervorlage in die Datenbank
        Dim DB_Connection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Wiedervorlagen_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim DB_Command As OleDbCommand
        Dim SQL As String
        DB_Connection.Open()

        SQL = "DELETE * FROM wiedervorlagen WHERE Nummer=" & Wiedervorlagen(WiedervorlagenIndex).Nummer.ToString & ";"
        DB_Command = New OleDbCommand(SQL, DB_Connection)
        DB_Command.ExecuteNonQuery()
        DB_Command.Dispose()

        ' Text fields have their quotes doubled. The dates are written with ToString and so follow
        ' the current culture's format, and the boolean is written as True or False.
        SQL = "INSERT INTO wiedervorlagen (Faelligkeit, Kategorie, Referenz, Titel, Inhalt, Bearbeiter, erstelltam, flag, erledigt, FaelligkeitAlsDatum) values ('" & Replace(Wiedervorlagen(WiedervorlagenIndex).Faelligkeit, "'", "''") & "', '" & Replace(Wiedervorlagen(WiedervorlagenIndex).Kategorie, "'", "''") & "', '" & Replace(Wiedervorlagen(WiedervorlagenIndex).Referenz, "'", "''") & "', '" & Replace(Wiedervorlagen(WiedervorlagenIndex).Titel, "'", "''") & "', '" & Replace(Wiedervorlagen(WiedervorlagenIndex).Inhalt, "'", "''") & "', '" & Replace(Wiedervorlagen(WiedervorlagenIndex).Bearbeiter, "'", "''") & "', '" & Wiedervorlagen(WiedervorlagenIndex).erstelltam.ToString & "', " & Wiedervorlagen(WiedervorlagenIndex).flag.ToString & ", " & Wiedervorlagen(WiedervorlagenIndex).erledigt.ToString & ", '" & Wiedervorlagen(WiedervorlagenIndex).FaelligkeitAlsDatum.ToString & "');"
        DB_Command = New OleDbCommand(SQL, DB_Connection)
        DB_Command.ExecuteNonQuery()
        DB_Connection.Close()
        DB_Command.Dispose()
    End Sub

    ''' <summary>
    ''' Deletes by the Nummer of the given array slot. The array itself is left unchanged.
    ''' </summary>
    Sub LoescheWiedervorlage(WiedervorlagenIndex As Integer)
        ' Lösche Wiedervorlage aus DB
        Dim DB_Connection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Wiedervorlagen_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim DB_Command As OleDbCommand
        Dim SQL As String
        DB_Connection.Open()

        SQL = "DELETE * FROM wiedervorlagen WHERE Nummer=" & Wiedervorlagen(WiedervorlagenIndex).Nummer.ToString & ";"
        DB_Command = New OleDbCommand(SQL, DB_Connection)
        DB_Command.ExecuteNonQuery()
        DB_Connection.Close()
        DB_Command.Dispose()
    End Sub
    ''' <summary>
    ''' Deletes items due from 2018 up to three days ago. This leaves the last three days, which the
    ''' "heute" filter in LadeWiedervorlagen still lists.
    ''' </summary>
    Sub LoescheWiedervorlageArchiv()
        ' Lösche Wiedervorlage aus DB
        Dim DB_Connection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Wiedervorlagen_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim DB_Command As OleDbCommand
        Dim SQL As String
        DB_Connection.Open()

        ' As in the "Archiv" filter, Replace restores "/" where the culture would put a dot into
        ' the Jet date literal.
        SQL = "DELETE * FROM wiedervorlagen WHERE FaelligkeitAlsDatum BETWEEN #01/01/2018# AND #" & Now.AddDays(-3).ToString("MM/dd/yyyy").Replace(".", "/") & "#;"
        DB_Command = New OleDbCommand(SQL, DB_Connection)
        DB_Command.ExecuteNonQuery()
        DB_Connection.Close()
        DB_Command.Dispose()
    End Sub

    ''' <summary>
    ''' Rewrites the whole warengruppen table: it empties the table, then inserts slots 1 to
    ''' MaxWarenGruppenAnzeige. Slot 0 and entries with an empty Bezeichnung are not saved, so
    ''' blanking a name removes that group.
    ''' </summary>
    Sub SpeichereWarengruppen()
        ' Speichere Warengruppen in die Artikel-Datenbank
        Dim DB_Connection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Artikel_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim DB_Command As OleDbCommand
        Dim SQL As String
        DB_Connection.Open()

        SQL = "DELETE * FROM warengruppen;"
        DB_Command = New OleDbCommand(SQL, DB_Connection)
        DB_Command.ExecuteNonQuery()
        DB_Command.Dispose()

        For n As Integer = 1 To MaxWarenGruppenAnzeige
            If Warengruppen(n).Bezeichnung <> "" Then
                ' MWST is written inside quotes as text in ToString form.
                SQL = "INSERT INTO warengruppen (Kuerzel, bezeichnung, mwst, flag) values ('" & Replace(Warengruppen(n).Kuerzel, "'", "''") & "', '" & Replace(Warengruppen(n).Bezeichnung, "'", "''") & "', '" & Warengruppen(n).MWST.ToString & "', " & Warengruppen(n).Flag.ToString & ");"
                DB_Command = New OleDbCommand(SQL, DB_Connection)
                DB_Command.ExecuteNonQuery()
                DB_Command.Dispose()
            End If
        Next

        DB_Connection.Close()
    End Sub

    ''' <summary>
    ''' Empties nummernkreise and inserts the eight slots 0 to 7, skipping those with an empty
    ''' Bezeichnung. Nummer and Type are written as quoted text.
    ''' </summary>
    Sub SpeichereNummernkreise()
        ' Speichere Nummernkreis in die Datenbank
        Dim DB_Connection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Global_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim DB_Command As OleDbCommand
        Dim SQL As String
        DB_Connection.Open()

        SQL = "DELETE * FROM nummernkreise;"
        DB_Command = New OleDbCommand(SQL, DB_Connection)
        DB_Command.ExecuteNonQuery()
        DB_Command.Dispose()

        For n As Integer = 0 To 7
            If Nummernkreise(n).Bezeichnung <> "" Then
                SQL = "INSERT INTO nummernkreise (Bezeichnung, prefix, nummer, suffix, type, kopftext, fusstext) values ('" & Replace(Nummernkreise(n).Bezeichnung, "'", "''") & "', '" & Replace(Nummernkreise(n).Prefix, "'", "''") & "', '" & Nummernkreise(n).Nummer.ToString & "', '" & Replace(Nummernkreise(n).Suffix, "'", "''") & "', '" & Nummernkreise(n).Type.ToString & "', '" & Replace(Nummernkreise(n).Kopftext, "'", "''") & "', '" & Replace(Nummernkreise(n).Fusstext, "'", "''") & "');"
                DB_Command = New OleDbCommand(SQL, DB_Connection)
                DB_Command.ExecuteNonQuery()
                DB_Command.Dispose()
            End If
        Next

        DB_Connection.Close()
    End Sub

    ''' <summary>
    ''' Runs three statements in a fixed order: add the memo column, copy the old values, drop the
    ''' old column. Dropping first would lose the data. This works only on a file that still has
    ''' seriennummer and lacks Seriennummern; otherwise a statement throws and the later steps do
    ''' not run.
    ''' </summary>
    Sub DatenbankFeldEinfuegenBestellungen()
        ' Ersetzt das Feld seriennummer der Bestellungen durch ein MEMO-Feld Seriennummern und übernimmt die Daten
        Dim DB_Connection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Bestellungen_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";" & SpeedUpString)
        Dim DB_Command As OleDbCommand
        Dim SQL As String
        DB_Connection.Open()

        SQL = "ALTER TABLE Bestellung ADD COLUMN Seriennummern MEMO;"
        DB_Command = New OleDbCommand(SQL, DB_Connection)
        DB_Command.ExecuteNonQuery()
        DB_Command.Dispose()

        SQL = "UPDATE Bestellung SET Seriennummern = seriennummer;"
        DB_Command = New OleDbCommand(SQL, DB_Connection)
        DB_Command.ExecuteNonQuery()
        DB_Command.Dispose()

        SQL = "ALTER TABLE Bestellung DROP COLUMN seriennummer;"
        DB_Command = New OleDbCommand(SQL, DB_Connection)
        DB_Command.ExecuteNonQuery()
        DB_Command.Dispose()

        DB_Connection.Close()
    End Sub

    ''' <summary>
    ''' Runs the full SQL text the caller passes, which must return every column read below. A
    ''' DBNull in belegnummer, Belegdatum, Zugang, Abgang or Saldo makes the conversion throw.
    ''' </summary>
    Sub LadeKassenbuch(TempSQL As String)
        ' Kassenbuch aus der DB laden und in array dumpen
        Dim DB_Connection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Kassenbuch_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim DB_Command As New OleDbCommand
        Dim DB_Reader As OleDbDataReader

        ReDim Kassenbuch(MaxKassenBuchEintraegeAnzeige)

        DB_Connection.Open()
        DB_Command.Connection = DB_Connection
        DB_Command.CommandText = TempSQL
        DB_Reader = DB_Command.ExecuteReader()
        ' Rows fill from slot 1. After the loop the counter is one more than the number of rows
        ' stored, so five rows leave 6.
        MaxKassenBuchEintraegeGeladen = 1
        While MaxKassenBuchEintraegeGeladen <= MaxKassenBuchEintraegeAnzeige AndAlso DB_Reader.Read()
            Kassenbuch(MaxKassenBuchEintraegeGeladen).Belegnummer = CLng(DB_Reader("belegnummer"))
            Kassenbuch(MaxKassenBuchEintraegeGeladen).Auftragsnummer = DB_Reader("Auftragsnummer").ToString
            Kassenbuch(MaxKassenBuchEintraegeGeladen).Belegdatum = CDate(DB_Reader("Belegdatum"))
            Kassenbuch(MaxKassenBuchEintraegeGeladen).Zugang = CDbl(DB_Reader("Zugang"))
            Kassenbuch(MaxKassenBuchEintraegeGeladen).Abgang = CDbl(DB_Reader("Abgang"))
            Kassenbuch(MaxKassenBuchEintraegeGeladen).Saldo = CDbl(DB_Reader("Saldo"))
            Kassenbuch(MaxKassenBuchEintraegeGeladen).Buchungstext = DB_Reader("Buchungstext").ToString
            Kassenbuch(MaxKassenBuchEintraegeGeladen).Buchungstext_Zusatz = DB_Reader("Buchungstext_Zusatz").ToString
            Kassenbuch(MaxKassenBuchEintraegeGeladen).Benutzer = DB_Reader("Benutzer").ToString
            MaxKassenBuchEintraegeGeladen += 1
        End While
        DB_Reader.Close()
        DB_Connection.Close()
        DB_Command.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the Saldo of the row with the highest Belegnummer. It returns 0 when the table is
    ''' empty and throws if that Saldo is DBNull.
    ''' </summary>
    Function LeseLetztesKassenbuchsaldo() As Double
        'Liest Den letzten Saldo aus der Datenbank aus
        Dim myConnection As OleDbConnection
        Dim myCommand As OleDbCommand
        Dim myReader As OleDbDataReader
        Dim Saldo As Double = 0
        myConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Kassenbuch_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        myCommand = New OleDbCommand
        myCommand.Connection = myConnection
        myCommand.CommandText = "SELECT Top 1 Saldo FROM kassenbuch ORDER BY Belegnummer DESC"
        myConnection.Open()
        myReader = myCommand.ExecuteReader()
        While myReader.Read()
            Saldo = CDbl(myReader("Saldo"))
        End While
        myReader.Close()
        myConnection.Close()
        myCommand.Dispose()
        Return Saldo
    End Function

    ''' <summary>
    ''' Reads one article's sales history from the order database, oldest order first, into
    ''' Artikelhistory. It sets MaxPosInVorschau to the number of rows read and shows the wait
    ''' cursor while reading.
    ''' </summary>
    Sub LadeArtikelHistory(ArtNr As String)
        ' Lädt die NUR HISTORISCHEN Artikeldaten aus der Datenbank
        Dim AuftragsDatenbankPfad As String = Path.Combine(TelreNo_DatenOrdner, "Auftraege_DB.erp2")

        ReDim Artikelhistory(10000)

        frm_Hauptform.Cursor = Cursors.WaitCursor

        ' Set to 0 first, so the counter reads as empty if the load throws before the end.
        MaxPosInVorschau = 0

        Dim myConnection As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & AuftragsDatenbankPfad & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim myCommand As OleDbCommand = New OleDbCommand
        myCommand.Connection = myConnection
        Dim myReader As OleDbDataReader

        myConnection.Open()
        ' Quotes in the article number are doubled so the number stays inside its SQL literal.
        myCommand.CommandText = "SELECT TOP 10000 * FROM Artikel WHERE Artikelnummer ='" & Replace(ArtNr, "'", "''") & "' ORDER BY auftragsdatum"
        myReader = myCommand.ExecuteReader()

        Dim Zaehler As Integer = 1
        ' Plain And calls Read on every pass before the count check. The limit lets at most 9999
        ' rows into slots 1 to 9999 of the 10001-slot array.
        While myReader.Read() And Zaehler < 10000
            Artikelhistory(Zaehler).Beleg = myReader("auftragsnummer").ToString
            Artikelhistory(Zaehler).Artikelbezeichnung = myReader("artikelbezeichnung").ToString
            Artikelhistory(Zaehler).Datum = CDate(myReader("Auftragsdatum"))
            Artikelhistory(Zaehler).BelegArt = CInt(myReader("auftragsart"))
            Artikelhistory(Zaehler).VK = CDbl(myReader("preis"))
            Artikelhistory(Zaehler).EK = CDbl(myReader("einkaufspreis"))
            Artikelhistory(Zaehler).Normalpreis = CDbl(myReader("normalpreis"))
            Artikelhistory(Zaehler).Menge = CDbl(myReader("menge"))
            Artikelhistory(Zaehler).Seriennummer = myReader("seriennummer").ToString
            Zaehler += 1
        End While
        myReader.Close()

        ' Zaehler ends one past the last stored row, so this gives the count. Two rows give 2.
        MaxPosInVorschau = Zaehler - 1

        myConnection.Close()
        myCommand.Dispose()

        frm_Hauptform.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' With an empty order number, loads the latest 2000 receipts by receipt number, newest first.
    ''' Otherwise it loads up to 10 receipts of that order by date, into an array resized to 11
    ''' slots.
    ''' </summary>
    Sub LadeFiscalBelege(AuftragsNummer As String)
        ' Holt alle Fiscal-Belege die zu einer Auftragsnummer gehören aus der DB
        Dim myConnection As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Path.Combine(TelreNo_DatenOrdner, "Fiscal_DB.erp2") & "; Jet OLEDB:Database Password=" & DatenbankPasswort & ";")
        Dim myCommand As OleDbCommand = New OleDbCommand
        Dim myReader As OleDbDataReader

        myCommand.Connection = myConnection
        myConnection.Open()
        If AuftragsNummer = "" Then
            ReDim FiscalBelege(2000)
            myCommand.CommandText = "SELECT TOP 2000 * FROM Kommunikation ORDER BY barbelegnummer DESC"
        Else
            ReDim FiscalBelege(10)
            myCommand.CommandText = "SELECT TOP 10 * FROM Kommunikation WHERE Auftragsnummer ='" & Replace(AuftragsNummer, "'", "''") & "' ORDER BY datum"
        End If

        myReader = myCommand.ExecuteReader()

        Dim Zaehler As Integer = 1
        ' The loop limit lets at most 1999 rows into slots 1 to 1999. For a single order the
        ' query's TOP 10 is the limit that applies.
        While myReader.Read() And Zaehler < 2000 ' Mehr als 2000 Belege anzeigen macht eh keinen sinn, also brechen wir hier mal aus
            FiscalBelege(Zaehler).BarBelegNummer = CLng(myReader("BarBelegNummer"))
            FiscalBelege(Zaehler).Auftragsnummer = myReader("Auftragsnummer").ToString
            FiscalBelege(Zaehler).Datum = CDate(myReader("Datum"))
            FiscalBelege(Zaehler).Zahlart = myReader("Zahlart").ToString
            FiscalBelege(Zaehler).Betrag = CDbl(myReader("Betrag"))
            FiscalBelege(Zaehler).EFSTA_Code = myReader("EFSTA_Code").ToString
            FiscalBelege(Zaehler).EFSTA_Label = myReader("EFSTA_Label").ToString
            Zaehler += 1
        End While
        myReader.Close()
        Zaehler -= 1
        myConnection.Close()
        myCommand.Dispose()
    End Sub

End Module
