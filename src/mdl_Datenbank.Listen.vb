Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.IO

Partial Module mdl_Datenbank
    Sub LadeAuftragsDatenbankFuerAuftragsliste(ByVal Suchstring As String, Optional ByVal Jahr As String = "", Optional ByVal NurTyp As String = "", Optional ByVal Sortierung As String = "auftragsdatum", Optional ByVal EigenerSQLBefehl As String = "")
        'Ladet die Auftrags- und Positionsdaten zum Anzeigen in der Auftragsliste mit jeweils nur 1 Adresse pro Auftrag

        frm_Hauptform.Cursor = Cursors.WaitCursor

        ' Each of these sentinel values means no filter: it becomes an empty string, so the
        ' matching clause below is left out.
        If NurTyp = "alle Aufträge" Then NurTyp = ""
        If Jahr = "alle Jahre" Then Jahr = ""
        If Left(Suchstring, 13) = "Volltextsuche" Then Suchstring = ""
        ' Doubling apostrophes keeps the text inside the single-quoted LIKE literals it is pasted
        ' into; O'Neil becomes O''Neil, which Jet reads as one apostrophe.
        Suchstring = Replace(Suchstring, "'", "''")
        Jahr = Replace(Jahr, "'", "''")

        '### Datenbank öffnen
        Dim myConnectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & System.IO.Path.Combine(TelreNo_DatenOrdner, "Auftraege_DB.erp2") & ";Mode=Read; Jet OLEDB:Database Password=" & DatenbankPasswort & ";" & SpeedUpString
        Dim myAccessConnection As New System.Data.OleDb.OleDbConnection(myConnectionString)
        Dim myAccessCommand As New System.Data.OleDb.OleDbCommand
        myAccessCommand.Connection = myAccessConnection
        Dim myAccessReader As System.Data.OleDb.OleDbDataReader
        Dim i As Integer


        '### SUCHSTRING AUFBAUEN
        Dim JahrSuchstring As String = ""
        ' The date column is matched as text with LIKE, so a year filter is a substring test on
        ' the stored date.
        If Jahr <> "" Then
            ' A dash at position 5 marks a range such as 2019-2021. Characters 1 to 4 and 6 to 9
            ' give the two end years, and only dates containing either end year match, so 2020 in
            ' between is not included.
            If Mid(Jahr, 5, 1) = "-" Then
                'Jahreszahl von-bis
                JahrSuchstring = "AND (auftrag.auftragsdatum like '%" & Mid(Jahr, 1, 4) & "%' or auftrag.auftragsdatum like '%" & Mid(Jahr, 6, 4) & "%')"
            Else
                'Nur 1 Jahr
                JahrSuchstring = "AND auftrag.auftragsdatum like '%" & Jahr & "%'"
            End If
        End If

        Dim TypSuchstring As String = ""
        ' The type name is looked up in AuftragsTypen(0) to (6), and its index becomes the art
        ' value, e.g. a match at index 2 gives " AND Auftrag.art=2 ". A name that matches none
        ' leaves TypSuchstring empty, so no type filter applies.
        If NurTyp <> "" Then
            For i = 0 To 6 'Alle Auftragstypen durchgehen, um geeignete Art herauszufinden
                If NurTyp = AuftragsTypen(i).Bezeichnung Then
                    TypSuchstring = " AND Auftrag.art=" & i.ToString & " "
                    Exit For
                End If
            Next i
        End If

        ' Every SELECT, and any EigenerSQLBefehl, returns exactly these columns. The loop below
        ' reads fields by name, so a field read there must be listed here or Item throws.
        Dim Abrufbare_Spalten As String = "auftrag.bestellreferenz, auftrag.email, auftrag.telefon, auftrag.auftragsdatum, auftrag.faelligkeitsdatum, Auftrag.auftragsnummer, auftrag.kundennummer, Auftrag.art, Auftrag.zahldatum, Auftrag.gedruckt, Auftrag.geemailt, Auftrag.mahnstatus, Auftrag.bruttobetrag, Auftrag.nettobetrag, Auftrag.erloes, Auftrag.abschlag, Auftrag.rabatt, Auftrag.zahlart, Auftrag.aktiv, Auftrag.Anrede, Auftrag.vorname, Auftrag.nachname, Auftrag.firma, Auftrag.postleitzahl, Auftrag.ort, Auftrag.land, Auftrag.strasse, Auftrag.uid"
        ' Each field gets a %term% substring test, so a row is found when any one of them contains
        ' the text.
        If Suchstring <> "" Then
            'Suchstring definiert
            Dim Suchbefehl As String = "auftrag.bestellreferenz like '%" & Suchstring & "%' or auftrag.auftragsdatum like '%" & Suchstring & "%' or auftrag.auftragsnummer like '%" & Suchstring & "%' or auftrag.vorname like '%" & Suchstring & "%' or auftrag.nachname like '%" & Suchstring & "%' or auftrag.firma like '%" & Suchstring & "%' or auftrag.zusatz like '%" & Suchstring & "%' or auftrag.postleitzahl like '%" & Suchstring & "%' or auftrag.ort like '%" & Suchstring & "%' or auftrag.strasse like '%" & Suchstring & "%' or auftrag.land like '%" & Suchstring & "%' or auftrag.email like '%" & Suchstring & "%' or auftrag.uid like '%" & Suchstring & "%' or Auftrag.Freifeld1 like '%" & Suchstring & "%' or auftrag.Telefon like '%" & Suchstring & "%'"
            ' The Artikel fields added here exist only in the joined queries below, which are
            ' chosen by this same setting.
            If My.Settings.DetailsucheInDenPositionen = True Then Suchbefehl = Suchbefehl & "or Auftrag.kundennummer like '%" & Suchstring & "%'  or Auftrag.ansprechpartner like '%" & Suchstring & "%' or Auftrag.uid like '%" & Suchstring & "%' or Auftrag.liefervorname like '%" & Suchstring & "%' or Auftrag.liefernachname like '%" & Suchstring & "%'or Auftrag.lieferfirma like '%" & Suchstring & "%'or Auftrag.lieferansprechpartner like '%" & Suchstring & "%'or Auftrag.lieferzusatz like '%" & Suchstring & "%'or Auftrag.lieferpostleitzahl like '%" & Suchstring & "%' or Auftrag.lieferort like '%" & Suchstring & "%'or Auftrag.lieferstrasse like '%" & Suchstring & "%' or Auftrag.beleghistory like '%" & Suchstring & "%'  or Artikel.Artikelbezeichnung like '%" & Suchstring & "%' or Artikel.Artikeltext like '%" & Suchstring & "%' or Artikel.Seriennummer like '%" & Suchstring & "%' or Artikel.Artikelnummer like '%" & Suchstring & "%'"

            ' With a search, open means aktiv=0. The empty-search branch below uses aktiv<>1
            ' instead, so other aktiv values count as open only there.
            If ZeigeNurOffeneAuftraege = True Then
                If My.Settings.DetailsucheInDenPositionen = True Then
                    ' The join yields one row per matching position, and DISTINCT over the order
                    ' columns folds these back to one row per order. Sortierung gets the Auftrag.
                    ' prefix because both tables are in the FROM clause.
                    myAccessCommand.CommandText = "SELECT DISTINCT TOP " & MaxAuftragsAnzeige.ToString & " " & Abrufbare_Spalten & " FROM Auftrag, Artikel WHERE Auftrag.Auftragsnummer = Artikel.Auftragsnummer AND (" & Suchbefehl & ") AND Auftrag.aktiv=0 " & JahrSuchstring & TypSuchstring & "ORDER BY Auftrag." & Sortierung
                Else
                    myAccessCommand.CommandText = "SELECT DISTINCT TOP " & MaxAuftragsAnzeige.ToString & " " & Abrufbare_Spalten & " FROM Auftrag WHERE (" & Suchbefehl & ") AND auftrag.aktiv=0 " & JahrSuchstring & TypSuchstring & "ORDER BY " & Sortierung
                End If

            Else
                If My.Settings.DetailsucheInDenPositionen = True Then
                    ' Without the open-only flag the same joined and plain queries run with no
                    ' aktiv condition.
                    myAccessCommand.CommandText = "SELECT DISTINCT TOP " & MaxAuftragsAnzeige.ToString & " " & Abrufbare_Spalten & " FROM Auftrag, Artikel WHERE Auftrag.Auftragsnummer = Artikel.Auftragsnummer AND (" & Suchbefehl & ") " & JahrSuchstring & TypSuchstring & "ORDER BY Auftrag." & Sortierung
                Else
                    myAccessCommand.CommandText = "SELECT DISTINCT TOP " & MaxAuftragsAnzeige.ToString & " " & Abrufbare_Spalten & " FROM Auftrag WHERE (" & Suchbefehl & ") " & JahrSuchstring & TypSuchstring & "ORDER BY " & Sortierung
                End If
            End If

        Else
            'Suchstring ist leer
            If ZeigeNurOffeneAuftraege = True Then
                ' In this case rows with aktiv=1 are never shown.
                If VonLagerZugang = True Or NurTyp <> "" Then
                    'Lagerzugang wird extra abgefangen, da dort der gebuchte Lagerzugang ja im Abschlusszustand ist
                    myAccessCommand.CommandText = "SELECT TOP " & MaxAuftragsAnzeige.ToString & " " & Abrufbare_Spalten & " FROM Auftrag WHERE aktiv<>1 " & JahrSuchstring & TypSuchstring & "ORDER BY " & Sortierung
                Else
                    ' Rows with aktiv=1 are also kept when their auftragsdatum text contains
                    ' today's date formatted as dd.MM.yyyy.
                    myAccessCommand.CommandText = "SELECT TOP " & MaxAuftragsAnzeige.ToString & " " & Abrufbare_Spalten & " FROM Auftrag WHERE (aktiv<>1 OR (auftrag.aktiv=1 AND auftrag.auftragsdatum like '%" & Now.ToString("dd.MM.yyyy") & "%')) " & JahrSuchstring & TypSuchstring & "ORDER BY " & Sortierung
                End If
            Else
                ' Without the open-only flag, every order is listed except those with aktiv 255.
                myAccessCommand.CommandText = "SELECT TOP " & MaxAuftragsAnzeige.ToString & " " & Abrufbare_Spalten & " FROM Auftrag WHERE aktiv<>255 " & JahrSuchstring & TypSuchstring & "ORDER BY " & Sortierung
            End If

        End If

        ' The custom command replaces everything built above, so the search, year and type filters
        ' are dropped. The fourth Replace argument is the start position, not a count, so every *
        ' in the command becomes the column list.
        If EigenerSQLBefehl <> "" Then
            'Wenn Eigener SQL-Befehl eingegeben wurde - z.Bsp. beim Treuerabatt, dann... (enthaltene platzhalter * durch Spezifizierung eintausche
            myAccessCommand.CommandText = Replace(EigenerSQLBefehl, "*", Abrufbare_Spalten, 1)
        End If


        ' ### Reader Ausführen
        Try
            ' If the retry after Warte(2) also fails, the exception leaves the method before the
            ' cursor is set back to Default.
            myAccessConnection.Open()
        Catch
            Warte(2)
            myAccessConnection.Open()
        End Try
        myAccessReader = myAccessCommand.ExecuteReader


        'Neues Dimensionieren
        i = 1
        ' ReDim clears the previous list. Slots 1 to MaxAuftragsAnzeige are filled, and slot 0
        ' stays empty.
        ReDim Auftragsliste(MaxAuftragsAnzeige)

        ' AndAlso tests i first, so Read is not called once the list is full. This also bounds the
        ' rows taken when Jet's TOP returns extra rows tied on the sort column.
        While i <= MaxAuftragsAnzeige AndAlso myAccessReader.Read
            Auftragsliste(i).Auftragsnummer = myAccessReader.Item("auftragsnummer").ToString
            Auftragsliste(i).Kundennummer = myAccessReader.Item("kundennummer").ToString
            ' The numeric and date fields from here to rabatt, and aktiv below, are assigned
            ' without a DBNull check, so a NULL in any of them throws. The ToString fields turn
            ' NULL into an empty string instead.
            Auftragsliste(i).Art = myAccessReader.Item("art")
            Auftragsliste(i).Auftragsdatum = myAccessReader.Item("auftragsdatum")
            Auftragsliste(i).Faelligkeitsdatum = myAccessReader.Item("faelligkeitsdatum")
            Auftragsliste(i).Zahldatum = myAccessReader.Item("zahldatum")
            Auftragsliste(i).Gedruckt = myAccessReader.Item("gedruckt")
            Auftragsliste(i).Geemailt = myAccessReader.Item("geemailt")
            Auftragsliste(i).Mahnstatus = myAccessReader.Item("mahnstatus")
            Auftragsliste(i).Bruttobetrag = myAccessReader.Item("bruttobetrag")
            Auftragsliste(i).Nettobetrag = myAccessReader.Item("nettobetrag")
            Auftragsliste(i).Erloes = myAccessReader.Item("erloes")
            Auftragsliste(i).Abschlag = myAccessReader.Item("abschlag")
            Auftragsliste(i).Rabatt = myAccessReader.Item("rabatt")
            Auftragsliste(i).Zahlart = myAccessReader.Item("zahlart").ToString
            ' A NULL Anrede leaves the field as ReDim left it, Nothing, not an empty string.
            If Not IsDBNull(myAccessReader.Item("Anrede")) Then Auftragsliste(i).Anrede = myAccessReader.Item("Anrede").ToString
            Auftragsliste(i).Vorname = myAccessReader.Item("vorname").ToString
            Auftragsliste(i).Nachname = myAccessReader.Item("nachname").ToString
            Auftragsliste(i).Firma = myAccessReader.Item("firma").ToString
            Auftragsliste(i).Strasse = myAccessReader.Item("strasse").ToString
            Auftragsliste(i).PostLeitZahl = myAccessReader.Item("postleitzahl").ToString
            Auftragsliste(i).Ort = myAccessReader.Item("ort").ToString
            Auftragsliste(i).Land = myAccessReader.Item("land").ToString
            Auftragsliste(i).aktiv = myAccessReader.Item("aktiv")
            Auftragsliste(i).Email = myAccessReader.Item("email").ToString
            Auftragsliste(i).Telefon = myAccessReader.Item("Telefon").ToString

            ' This gives the same result as the plain ToString used for the other text fields,
            ' since DBNull converts to an empty string.
            If Not IsDBNull(myAccessReader.Item("uid")) Then
                Auftragsliste(i).UId = myAccessReader.Item("uid").ToString
            Else
                Auftragsliste(i).UId = ""
            End If

            i = i + 1
        End While
        myAccessReader.Close()
        myAccessConnection.Close()
        myAccessCommand.Dispose()
        myAccessConnection.Dispose()

        ' i counts one past the last written slot: three rows leave i at 4, giving 3, and no rows
        ' give 0.
        MaxAuftraegeGeladen = i - 1
        frm_Hauptform.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fills Kundenliste from Kunden_DB.erp2 with up to MaxKundenAnzeige customers, optionally only
    ''' rows with IstLieferant=1, and sets MaxKundenGeladen. Unlike the order list, both search
    ''' texts go through STZENTF and do not have their apostrophes doubled here.
    ''' </summary>
    Sub LadeKundenDatenbankFuerKundenliste(ByVal Suchstring As String, ByVal nurLieferanten As Boolean, ByVal Sortierung As String, Optional ByVal ZweitenSuchparameter As String = "")
        'Ladet die Kundendaten zum Anzeigen in der Kundenliste

        Suchstring = STZENTF(Suchstring)
        ZweitenSuchparameter = STZENTF(ZweitenSuchparameter)

        frm_Hauptform.Cursor = Cursors.WaitCursor

        ' As in the order list, a search text starting with this sentinel means no search, so the
        ' unfiltered query is used.
        If Left(Suchstring, 13) = "Volltextsuche" Then Suchstring = ""

        '### Datenbank öffnen
        Dim myConnectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & System.IO.Path.Combine(TelreNo_DatenOrdner, "Kunden_DB.erp2") & ";Mode=Read; Jet OLEDB:Database Password=" & DatenbankPasswort & ";"
        Dim myAccessConnection As New System.Data.OleDb.OleDbConnection(myConnectionString)
        Dim myAccessCommand As New System.Data.OleDb.OleDbCommand
        myAccessCommand.Connection = myAccessConnection
        Dim myAccessReader As System.Data.OleDb.OleDbDataReader
        Dim i As Integer


        Dim NurLieferantenString As String = ""
        ' The supplier filter sits outside the parenthesised OR list, so it narrows every search
        ' match.
        If nurLieferanten = True Then NurLieferantenString = " AND IstLieferant=1 "

        ' The second parameter becomes one more OR alternative on Firma inside the parentheses.
        ' Only the search branch uses it, so with an empty Suchstring it is ignored.
        If ZweitenSuchparameter <> "" Then ZweitenSuchparameter = "or Firma like '%" & ZweitenSuchparameter & "%'"


        If Suchstring <> "" Then
            myAccessCommand.CommandText = "SELECT TOP " & MaxKundenAnzeige.ToString & " * FROM Kunden WHERE (kundennummer like '%" & Suchstring & "%' or anrede like '%" & Suchstring & "%' or vorname like '%" & Suchstring & "%' or nachname like '%" & Suchstring & "%' or firma like '%" & Suchstring & "%' or Ansprechpartner2 like '%" & Suchstring & "%' or Ansprechpartner like '%" & Suchstring & "%' or zusatz like '%" & Suchstring & "%' or ort like '%" & Suchstring & "%' or postleitzahl like '%" & Suchstring & "%' or strasse like '%" & Suchstring & "%' or land like '%" & Suchstring & "%' or Email like '%" & Suchstring & "%' or Telefon like '%" & Suchstring & "%' or liefervorname like '%" & Suchstring & "%' or liefernachname like '%" & Suchstring & "%' or lieferansprechpartner like '%" & Suchstring & "%' or lieferfirma like '%" & Suchstring & "%' or lieferzusatz like '%" & Suchstring & "%' or lieferpostleitzahl like '%" & Suchstring & "%' or lieferort like '%" & Suchstring & "%' or lieferstrasse like '%" & Suchstring & "%' or lieferland like '%" & Suchstring & "%' or  UID like '%" & Suchstring & "%' or freifeld4 like '%" & Suchstring & "%' or freifeld1 like '%" & Suchstring & "%' or freifeld2 like '%" & Suchstring & "%' or freifeld3 like '%" & Suchstring & "%' or Ansprechpartner3 like '%" & Suchstring & "%' or Ansprechpartnertelefon2 like '%" & Suchstring & "%' or Ansprechpartnertelefon3 like '%" & Suchstring & "%' or Ansprechpartneremail2 like '%" & Suchstring & "%' or Ansprechpartneremail3 like '%" & Suchstring & "%' " & ZweitenSuchparameter & ") " & NurLieferantenString & " ORDER BY " & Sortierung
        Else
            ' Rows whose Kundennummer is empty are left out, and so are NULL numbers, because a
            ' comparison with NULL is never true.
            myAccessCommand.CommandText = "SELECT TOP " & MaxKundenAnzeige.ToString & " * FROM Kunden WHERE Kundennummer<>'' " & NurLieferantenString & " ORDER BY " & Sortierung
        End If

        ' Opening is tried up to ten times, with Warte(2) after each failure.
        Dim db_cnt As Integer = 0
db_open:
        Try
            myAccessConnection.Open()
        Catch
            myAccessConnection.Close()
            Warte(2)
            db_cnt = db_cnt + 1
            If db_cnt < 10 Then GoTo db_open
            ' When all ten attempts fail, Kundenliste keeps its old contents, but i is still 0, so
            ' MaxKundenGeladen becomes -1.
            GoTo db_return 'Datenbank konnte nicht geöffnet werden
        End Try

        myAccessReader = myAccessCommand.ExecuteReader

        'Neues Dimensionieren
        i = 1
        ' ReDim clears the previous list before the slots are filled from 1.
        ReDim Kundenliste(MaxKundenAnzeige)

        While i <= MaxKundenAnzeige AndAlso myAccessReader.Read
            Kundenliste(i).Kundennummer = myAccessReader.Item("Kundennummer").ToString
            Kundenliste(i).Anrede = myAccessReader.Item("anrede").ToString
            Kundenliste(i).Vorname = myAccessReader.Item("Vorname").ToString
            Kundenliste(i).Nachname = myAccessReader.Item("Nachname").ToString
            Kundenliste(i).Firma = myAccessReader.Item("Firma").ToString
            Kundenliste(i).Postleitzahl = myAccessReader.Item("Postleitzahl").ToString
            Kundenliste(i).Land = myAccessReader.Item("Land").ToString
            Kundenliste(i).Strasse = myAccessReader.Item("Strasse").ToString
            Kundenliste(i).Ort = myAccessReader.Item("Ort").ToString
            Kundenliste(i).Land = myAccessReader.Item("Land").ToString

            Kundenliste(i).Ansprechpartner = myAccessReader.Item("Ansprechpartner").ToString
            Kundenliste(i).Zusatz = myAccessReader.Item("Zusatz").ToString

            Kundenliste(i).LieferVorname = myAccessReader.Item("LieferVorname").ToString
            Kundenliste(i).LieferNachname = myAccessReader.Item("LieferNachname").ToString
            Kundenliste(i).Lieferfirma = myAccessReader.Item("LieferFirma").ToString
            Kundenliste(i).LieferPostleitzahl = myAccessReader.Item("LieferPostleitzahl").ToString
            Kundenliste(i).LieferLand = myAccessReader.Item("LieferLand").ToString
            Kundenliste(i).LieferStrasse = myAccessReader.Item("LieferStrasse").ToString
            Kundenliste(i).LieferOrt = myAccessReader.Item("LieferOrt").ToString
            Kundenliste(i).LieferLand = myAccessReader.Item("LieferLand").ToString
            Kundenliste(i).LieferAnsprechpartner = myAccessReader.Item("LieferAnsprechpartner").ToString
            Kundenliste(i).LieferZusatz = myAccessReader.Item("LieferZusatz").ToString

            ' preisgruppe, rabatt, the two turnover fields, istlieferant, Einzugsermaechtigung and
            ' gesperrt have no DBNull check, so a NULL in any of them throws.
            Kundenliste(i).Preisgruppe = myAccessReader.Item("preisgruppe")
            Kundenliste(i).UID = myAccessReader.Item("UID").ToString
            Kundenliste(i).Rabatt = myAccessReader.Item("rabatt")
            Kundenliste(i).Telefon = myAccessReader.Item("Telefon").ToString
            Kundenliste(i).Email = myAccessReader.Item("Email").ToString
            Kundenliste(i).Gesamtumsatz = myAccessReader.Item("Gesamtumsatz")
            Kundenliste(i).SteuerbareUmsaetze = myAccessReader.Item("steuerbareumsaetze")
            Kundenliste(i).IstLieferant = myAccessReader.Item("istlieferant")
            Kundenliste(i).ZahlungsBedingungen = myAccessReader.Item("ZahlungsBedingungen").ToString
            Kundenliste(i).Zahlart = myAccessReader.Item("Zahlart").ToString
            Kundenliste(i).IBAN = myAccessReader.Item("IBAN").ToString
            Kundenliste(i).BIC = myAccessReader.Item("BIC").ToString
            Kundenliste(i).Einzugsermaechtigung = myAccessReader.Item("Einzugsermaechtigung")
            Kundenliste(i).Versandart = myAccessReader.Item("versandart").ToString
            Kundenliste(i).gesperrt = myAccessReader.Item("gesperrt")

            ' Each extra contact field keeps its ReDim default when the column is NULL.
            If Not IsDBNull(myAccessReader.Item("Ansprechpartner2")) Then Kundenliste(i).Ansprechpartner2 = myAccessReader.Item("Ansprechpartner2").ToString
            If Not IsDBNull(myAccessReader.Item("Ansprechpartner3")) Then Kundenliste(i).Ansprechpartner3 = myAccessReader.Item("Ansprechpartner3").ToString
            If Not IsDBNull(myAccessReader.Item("AnsprechpartnerTelefon2")) Then Kundenliste(i).AnsprechpartnerTelefon2 = myAccessReader.Item("AnsprechpartnerTelefon2").ToString
            If Not IsDBNull(myAccessReader.Item("AnsprechpartnerTelefon3")) Then Kundenliste(i).AnsprechpartnerTelefon3 = myAccessReader.Item("AnsprechpartnerTelefon3").ToString
            If Not IsDBNull(myAccessReader.Item("AnsprechpartnerEmail2")) Then Kundenliste(i).AnsprechpartnerEmail2 = myAccessReader.Item("AnsprechpartnerEmail2").ToString
            If Not IsDBNull(myAccessReader.Item("AnsprechpartnerEmail3")) Then Kundenliste(i).AnsprechpartnerEmail3 = myAccessReader.Item("AnsprechpartnerEmail3").ToString
            If Not IsDBNull(myAccessReader.Item("StandardAnsprechPartner")) Then Kundenliste(i).StandardAnsprechPartner = myAccessReader.Item("StandardAnsprechPartner")

            i = i + 1
        End While
        myAccessReader.Close()

db_return:
        '<- Fehlerausschluss, wenn Datenbank nicht geöffnet werden kann
        myAccessConnection.Close()

        ' After a normal read this is the row count: 5 rows leave i at 6, giving 5.
        MaxKundenGeladen = i - 1

        frm_Hauptform.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Returns one more than the largest numeric Kundennummer that is at least Startnummer. When no
    ''' number reaches Startnummer, including an empty table, Startnummer itself is returned. Gaps
    ''' below the maximum are never reused.
    ''' </summary>
    Function GetNextKundenNummern(ByVal Startnummer As Long) As Long
        'Liest aus Datenbank aus und gibt nächste freie Kundennummer aus
        GetNextKundenNummern = Startnummer

        '### Datenbank öffnen
        Dim myConnectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & System.IO.Path.Combine(TelreNo_DatenOrdner, "Kunden_DB.erp2") & ";Mode=Read; Jet OLEDB:Database Password=" & DatenbankPasswort & ";"

        Dim myAccessConnection As New System.Data.OleDb.OleDbConnection(myConnectionString)
        Dim myAccessCommand As New System.Data.OleDb.OleDbCommand
        myAccessCommand.Connection = myAccessConnection

        ' Kundennummer is text, so this order is textual, not numeric; "999" sorts before "1005".
        ' The loop therefore checks every row instead of stopping at the first.
        myAccessCommand.CommandText = "SELECT Kundennummer FROM Kunden ORDER BY Kundennummer DESC"

        ' ### Reader Ausführen
        myAccessConnection.Open()
        Dim myAccessReader As System.Data.OleDb.OleDbDataReader
        myAccessReader = myAccessCommand.ExecuteReader

        While myAccessReader.Read

            ' Numbers that are not numeric are skipped and cannot affect the result.
            If IsNumeric(myAccessReader.Item("Kundennummer")) Then
                ' Example with Startnummer 1000 and rows "999", "1005" and "1002" in that order.
                ' 999 is below 1000 and is skipped. 1005 raises the result to 1006. 1002 is below
                ' 1006 and is skipped, so 1006 is returned.
                If Not CLng(myAccessReader.Item("Kundennummer")) < GetNextKundenNummern Then
                    GetNextKundenNummern = CLng(myAccessReader.Item("Kundennummer")) + 1
                End If
            End If
        End While
        myAccessReader.Close()
        myAccessConnection.Close()
        myAccessCommand.Dispose()

    End Function

End Module
