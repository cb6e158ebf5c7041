' Moves mail records, mail account settings, postal codes and text snippets between module-level
' arrays and Jet databases through OleDb. Each method builds its own connection, runs SQL
' assembled as text with every single quote in a value doubled, and closes the connection at the
' end. The loaders fill Emails, EmailKonten and Postleitzahl for the rest of the program. The
' writers replace a row by deleting any row with the same key and then inserting.
' SchreibeNeueEmailUniqueIDs adds placeholder rows for server IDs not yet stored, and
' SchreibeNeueEmailKomplett can replace such a row with full data.
Imports System.Data.OleDb
Partial Module mdl_Datenbank
    ''' <summary>
    ''' Fills Emails from index 0 with rows from the emails table, newest ErhaltenAm first, reading
    ''' the Inhalt column as well. With an empty Suchstring it loads every row, including rows
    ''' marked geloescht. With a search text it keeps only rows that are not geloescht and contain
    ''' the text in one of nine columns.
    ''' </summary>
    Sub LadeAlleEmailsOhneBody(Optional ByVal Suchstring As String = "")

        'Verbindung zur Datenbank herstellen
        Dim Verbindung As New OleDbConnection
        Dim dbBefehl As New System.Data.OleDb.OleDbCommand()
        With Verbindung
            ' Mode=Read opens the file read-only, which is enough here because this method only
            ' runs a SELECT.
            .ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & System.IO.Path.Combine(TelreNo_DatenOrdner, "Mail_DB.erp2") & ";" & _
           "Mode=Read ; Jet OLEDB:Database Password=" & DatenbankPasswort & ";"
        End With
        dbBefehl.Connection = Verbindung
        ' ReDim without Preserve throws away the previous list and leaves MaxEmailAnzeige+1 empty
        ' slots, indexes 0 to MaxEmailAnzeige. It runs before the open is attempted, so if the
        ' open never succeeds, Emails stays empty and MaxEmailsGeladen keeps its old value.
        ReDim Emails(MaxEmailAnzeige)
        Dim Ergebnis As System.Data.OleDb.OleDbDataReader

        ' Tries to open up to 10 times, closing and pausing with Warte(0.5) after each failure.
        ' After the tenth failure it jumps to the cleanup label and skips the query; a successful
        ' open leaves the loop through Exit Do.
        Dim Versuche As Integer = 0
        Do
            Try
                Verbindung.Open()
            Catch
                Verbindung.Close()
                Warte(0.5)
                Versuche = Versuche + 1
                If Versuche >= 10 Then GoTo WeitergehtMitKopfdaten
                Continue Do
            End Try
            Exit Do
        Loop
        If Suchstring <> "" Then
            ' Doubling quotes keeps the search text inside the SQL string literal, so O'Neil
            ' becomes O''Neil.
            Suchstring = Replace(Suchstring, "'", "''")
            ' The % on both sides makes each LIKE a contains-match, and a row is included if any
            ' one of the nine columns matches.
            dbBefehl.CommandText = "SELECT * From emails WHERE (VerknuepfterAuftrag LIKE '%" & Suchstring & "%' or VerknuepfterKunde LIKE '%" & Suchstring & "%' or CC LIKE '%" & Suchstring & "%' or BCC LIKE '%" & Suchstring & "%' or Empfaenger LIKE '%" & Suchstring & "%' or AbsenderAdresse LIKE '%" & Suchstring & "%' or AbsenderName LIKE '%" & Suchstring & "%' or Inhalt LIKE '%" & Suchstring & "%' or Betreff LIKE '%" & Suchstring & "%') and geloescht=FALSE ORDER by ErhaltenAm DESC"
        Else
            dbBefehl.CommandText = "SELECT * From emails ORDER by ErhaltenAm DESC"
        End If


        Ergebnis = dbBefehl.ExecuteReader()
        Dim E As Integer = 0
        ' The bound is tested before Read, and AndAlso short-circuits, so the reader is never
        ' advanced past the array's capacity. With MaxEmailAnzeige = 99, at most 100 rows are
        ' copied and the rest stay unread.
        Do While E <= MaxEmailAnzeige AndAlso Ergebnis.Read()
            ' ToString turns a DBNull text column into an empty string.
            Emails(E).UniqueID = Ergebnis.Item("UniqueID").ToString
            Emails(E).AbsenderAdresse = Ergebnis.Item("AbsenderAdresse").ToString
            Emails(E).AbsenderName = Ergebnis.Item("AbsenderName").ToString
            Emails(E).Empfaenger = Ergebnis.Item("Empfaenger").ToString
            Emails(E).CC = Ergebnis.Item("CC").ToString
            Emails(E).BCC = Ergebnis.Item("BCC").ToString
            Emails(E).Betreff = Ergebnis.Item("Betreff").ToString
            Emails(E).Inhalt = Ergebnis.Item("Inhalt").ToString
            ' These six columns are assigned without ToString, so they must not be NULL in the
            ' table, or the conversion into the field fails.
            Emails(E).Attachements = Ergebnis.Item("Attachements")
            Emails(E).MailGroesse = Ergebnis.Item("MailGroesse")
            Emails(E).ErhaltenAm = Ergebnis.Item("ErhaltenAm")
            Emails(E).MailOrdner = Ergebnis.Item("MailOrdner").ToString
            Emails(E).geloescht = Ergebnis.Item("geloescht")
            Emails(E).VerknuepfterAuftrag = Ergebnis.Item("VerknuepfterAuftrag").ToString
            Emails(E).VerknuepfterKunde = Ergebnis.Item("VerknuepfterKunde").ToString
            Emails(E).BestellungBearbeitet = Ergebnis.Item("BestellungBearbeitet")
            Emails(E).gelesen = Ergebnis.Item("gelesen")
            E = E + 1
        Loop
        Ergebnis.Close()
        ' Stores the index of the last filled slot rather than a count: 3 rows give 2, and no rows
        ' give -1.
        MaxEmailsGeladen = E - 1

        
' Reached both after a normal load and after ten failed opens. Close is harmless on a connection
' that never opened.
WeitergehtMitKopfdaten:
        Verbindung.Close()
        dbBefehl.Dispose()
    End Sub
    ''' <summary>
    ''' Makes sure every non-empty ID in EmailsAmServer has a row in the emails table. An ID that is
    ''' not found gets a placeholder row. The connection string has no Mode=Read, because this
    ''' method inserts.
    ''' </summary>
    Sub SchreibeNeueEmailUniqueIDs()

        'Verbindung zur Datenbank herstellen
        Dim Verbindung As New OleDbConnection
        Dim dbBefehl As New System.Data.OleDb.OleDbCommand()
        With Verbindung
            .ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & System.IO.Path.Combine(TelreNo_DatenOrdner, "Mail_DB.erp2") & "; " & _
           "Jet OLEDB:Database Password=" & DatenbankPasswort & ";"
        End With
        dbBefehl.Connection = Verbindung

        Dim Versuche As Integer = 0
        Do
            Try
                Verbindung.Open()
            Catch
                Verbindung.Close()
                Warte(0.5)
                Versuche = Versuche + 1
                If Versuche >= 10 Then GoTo WeitergehtMitKopfdaten
                Continue Do
            End Try
            Exit Do
        Loop
        Dim DB_Suchbefehl As String = ""
        Dim leer As String = ""
        ' tagnummer stays 0 and fills both Attachements and MailGroesse in placeholder rows.
        Dim tagnummer As Int64 = 0
        Dim AnzahlTreffer As Int64 = 0

        ' Empty entries in EmailsAmServer are skipped, so they never produce a row with an empty
        ' UniqueID.
        For z = 0 To EmailsAmServer.Count - 1
            If EmailsAmServer(z) <> "" Then
                DB_Suchbefehl = "SELECT COUNT(UniqueID) FROM emails WHERE UniqueID='" & Replace(EmailsAmServer(z), "'", "''") & "'"
                dbBefehl = New OleDbCommand(DB_Suchbefehl, Verbindung)
                ' ExecuteScalar returns the COUNT as an object, and it is converted to Int64 on
                ' assignment. A result of 0 means the ID is not stored yet.
                AnzahlTreffer = dbBefehl.ExecuteScalar
                dbBefehl.Dispose()

                ' Rows that already exist are left untouched, so running this again never
                ' overwrites mail data that is already stored.
                If AnzahlTreffer = 0 Then
                    ' The placeholder has empty text fields, zero numbers, folder Posteingang and
                    ' all three flags False. Its date 01.01.2001 is parsed in the current culture
                    ' and sent back as quoted current-culture text for Jet to convert.
                    DB_Suchbefehl = "INSERT INTO emails (UniqueID, AbsenderAdresse, AbsenderName, Empfaenger, CC, BCC, Betreff, Inhalt, Attachements, MailGroesse, ErhaltenAm, MailOrdner, geloescht, VerknuepfterAuftrag, VerknuepfterKunde, BestellungBearbeitet, gelesen) values ('" & Replace(EmailsAmServer(z), "'", "''") & "', '" & leer & "', '" & leer & "', '" & leer & "', '" & leer & "', '" & leer & "', '" & leer & "', '" & leer & "', '" & tagnummer.ToString & "', '" & tagnummer.ToString & "', '" & Date.Parse("01.01.2001").ToString & "', 'Posteingang', FALSE, '" & leer & "', '" & leer & "', FALSE, FALSE);"
                    dbBefehl = New OleDbCommand(DB_Suchbefehl, Verbindung)
                    dbBefehl.ExecuteNonQuery()
                    dbBefehl.Dispose()
                End If
            End If
        Next



' Cleanup for both the normal path and the path after ten failed opens.
WeitergehtMitKopfdaten:
        Verbindung.Close()
        dbBefehl.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the whole Emails(ListIndex) entry to the table, replacing any stored row with the
    ''' same UniqueID, such as a placeholder. Delete and insert are separate statements with no
    ''' transaction. If the insert fails, no row is left for that ID.
    ''' </summary>
    Sub SchreibeNeueEmailKomplett(ByVal ListIndex As Integer)
        ' Entries without an ID are ignored, and this check runs before any connection is made.
        If Emails(ListIndex).UniqueID = "" Then Exit Sub
        'Verbindung zur Datenbank herstellen
        Dim Verbindung As New OleDbConnection
        Dim dbBefehl As New System.Data.OleDb.OleDbCommand()
        With Verbindung
            .ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & System.IO.Path.Combine(TelreNo_DatenOrdner, "Mail_DB.erp2") & "; " & _
           "Jet OLEDB:Database Password=" & DatenbankPasswort & ";"
        End With
        dbBefehl.Connection = Verbindung

        Dim Versuche As Integer = 0
        Do
            Try
                Verbindung.Open()
            Catch
                Verbindung.Close()
                Warte(0.5)
                Versuche = Versuche + 1
                If Versuche >= 10 Then GoTo WeitergehtMitKopfdaten
                Continue Do
            End Try
            Exit Do
        Loop
        Dim DB_Suchbefehl As String = ""

        DB_Suchbefehl = "SELECT COUNT(UniqueID) FROM emails WHERE UniqueID='" & Replace(Emails(ListIndex).UniqueID, "'", "''") & "'"
        dbBefehl = New OleDbCommand(DB_Suchbefehl, Verbindung)
        ' Counts rows with this ID, so the delete below runs only when something is stored.
        Dim AnzahlTreffer As Int64 = dbBefehl.ExecuteScalar
        dbBefehl.Dispose()

        ' The DELETE removes every row with this ID, so duplicates end up as the single row
        ' inserted next.
        If AnzahlTreffer <> 0 Then
            DB_Suchbefehl = "DELETE FROM emails WHERE UniqueID='" & Replace(Emails(ListIndex).UniqueID, "'", "''") & "'"
            dbBefehl = New OleDbCommand(DB_Suchbefehl, Verbindung)
            dbBefehl.ExecuteNonQuery()
            dbBefehl.Dispose()
        End If

        ' The six address and subject fields are cut to 254 characters and the two link fields to
        ' 50, each before its quotes are doubled. Inhalt is not cut. Booleans go in
        ' unquoted as True or False. Numbers and the date go in as quoted text in the current
        ' culture's format.
        DB_Suchbefehl = "INSERT INTO emails (UniqueID, AbsenderAdresse, AbsenderName, Empfaenger, CC, BCC, Betreff, Inhalt, Attachements, MailGroesse, ErhaltenAm, MailOrdner, geloescht, VerknuepfterAuftrag, VerknuepfterKunde, BestellungBearbeitet, gelesen) values ('" & Replace(Emails(ListIndex).UniqueID, "'", "''") & "', '" & Left(Emails(ListIndex).AbsenderAdresse, 254).Replace("'", "''") & "', '" & Left(Emails(ListIndex).AbsenderName, 254).Replace("'", "''") & "', '" & Left(Emails(ListIndex).Empfaenger, 254).Replace("'", "''") & "', '" & Left(Emails(ListIndex).CC, 254).Replace("'", "''") & "', '" & Left(Emails(ListIndex).BCC, 254).Replace("'", "''") & "', '" & Left(Emails(ListIndex).Betreff, 254).Replace("'", "''") & "', '" & Emails(ListIndex).Inhalt.Replace("'", "''") & "', '" & Emails(ListIndex).Attachements.ToString & "', '" & Emails(ListIndex).MailGroesse.ToString & "', '" & Emails(ListIndex).ErhaltenAm.ToString & "', '" & Replace(Emails(ListIndex).MailOrdner, "'", "''") & "', " & Emails(ListIndex).geloescht.ToString & ", '" & Replace(Left(Emails(ListIndex).VerknuepfterAuftrag, 50), "'", "''") & "', '" & Replace(Left(Emails(ListIndex).VerknuepfterKunde, 50), "'", "''") & "', " & Emails(ListIndex).BestellungBearbeitet.ToString & ", " & Emails(ListIndex).gelesen.ToString & ");"
        ' Runs the INSERT built above; its text depends on the current culture for the number and
        ' date fields.
        dbBefehl = New OleDbCommand(DB_Suchbefehl, Verbindung)
        dbBefehl.ExecuteNonQuery()


' A failed open jumps here, so neither the delete nor the insert runs.
WeitergehtMitKopfdaten:
        Verbindung.Close()
        dbBefehl.Dispose()
    End Sub
    ''' <summary>
    ''' Marks every row in folder Ordner as geloescht and blanks Inhalt, both sender fields, Betreff
    ''' and Empfaenger, while CC, BCC and the link fields stay. The rows remain, so their UniqueIDs
    ''' still count as stored, and SchreibeNeueEmailUniqueIDs does not add placeholders for them
    ''' again. The open has no retry, so a failure throws to the caller.
    ''' </summary>
    Sub LoeschePapierkorbEmailAusDerDatenbank(ByVal Ordner As String)
        'Verbindung zur Datenbank herstellen
        Dim Verbindung As New OleDbConnection
        Dim DB_Suchbefehl As String
        Dim dbBefehl As System.Data.OleDb.OleDbCommand
        With Verbindung
            .ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & System.IO.Path.Combine(TelreNo_DatenOrdner, "Mail_DB.erp2") & "; " & _
           "Jet OLEDB:Database Password=" & DatenbankPasswort
            .Open()
        End With
        DB_Suchbefehl = "UPDATE emails SET geloescht=TRUE, Inhalt='', AbsenderAdresse='', AbsenderName='', Betreff='', Empfaenger='' WHERE MailOrdner='" & Replace(Ordner, "'", "''") & "';"
        dbBefehl = New OleDbCommand(DB_Suchbefehl, Verbindung)
        dbBefehl.ExecuteNonQuery()
        Verbindung.Close()
        dbBefehl.Dispose()
    End Sub
    ''' <summary>
    ''' Removes every row with this UniqueID. If the ID is still in EmailsAmServer, the next
    ''' SchreibeNeueEmailUniqueIDs adds a placeholder for it again. DELETE * is Jet's accepted form
    ''' of DELETE.
    ''' </summary>
    Sub LoescheEmailAusDerDatenbank(ByVal UniqueID As String)
        'Verbindung zur Datenbank herstellen
        Dim Verbindung As New OleDbConnection
        Dim DB_Suchbefehl As String
        Dim dbBefehl As System.Data.OleDb.OleDbCommand
        With Verbindung
            .ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & System.IO.Path.Combine(TelreNo_DatenOrdner, "Mail_DB.erp2") & "; " & _
           "Jet OLEDB:Database Password=" & DatenbankPasswort
            .Open()
        End With
        DB_Suchbefehl = "DELETE * FROM emails WHERE uniqueID='" & Replace(UniqueID.ToString, "'", "''") & "';"
        dbBefehl = New OleDbCommand(DB_Suchbefehl, Verbindung)
        dbBefehl.ExecuteNonQuery()
        Verbindung.Close()
        dbBefehl.Dispose()
    End Sub
    ''' <summary>
    ''' Empties the emails table with no filter, whatever the folder or geloescht flag. The open has
    ''' no retry, so a failure throws.
    ''' </summary>
    Sub LoescheAlleEmailsAusDerDatenbank()
        'Verbindung zur Datenbank herstellen
        Dim Verbindung As New OleDbConnection
        Dim DB_Suchbefehl As String
        Dim dbBefehl As System.Data.OleDb.OleDbCommand
        With Verbindung
            .ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & System.IO.Path.Combine(TelreNo_DatenOrdner, "Mail_DB.erp2") & "; " & _
           "Jet OLEDB:Database Password=" & DatenbankPasswort
            .Open()
        End With
        DB_Suchbefehl = "DELETE * FROM emails;"
        dbBefehl = New OleDbCommand(DB_Suchbefehl, Verbindung)
        dbBefehl.ExecuteNonQuery()
        Verbindung.Close()
        dbBefehl.Dispose()
    End Sub

    ''' <summary>
    ''' Sets the gelesen flag on every row with this UniqueID.
    ''' </summary>
    Sub EmailWurdeGelesen(ByVal UniqueID As String)
        ' Only Nothing is caught; an empty string still runs the UPDATE, matching only rows whose
        ' uniqueID is empty.
        If IsNothing(UniqueID) = True Then Exit Sub
        'Verbindung zur Datenbank herstellen
        Dim Verbindung As New OleDbConnection
        Dim DB_Suchbefehl As String
        Dim dbBefehl As System.Data.OleDb.OleDbCommand
        With Verbindung
            .ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & System.IO.Path.Combine(TelreNo_DatenOrdner, "Mail_DB.erp2") & "; " & _
           "Jet OLEDB:Database Password=" & DatenbankPasswort
            .Open()
        End With
        DB_Suchbefehl = "UPDATE emails SET gelesen=TRUE WHERE uniqueID='" & Replace(UniqueID.ToString, "'", "''") & "';"
        dbBefehl = New OleDbCommand(DB_Suchbefehl, Verbindung)
        dbBefehl.ExecuteNonQuery()
        Verbindung.Close()
        dbBefehl.Dispose()
    End Sub

    ''' <summary>
    ''' Loads account settings from the einstellungen table into EmailKonten, starting at index 0.
    ''' </summary>
    Sub LadeEmailKonten()

        'Verbindung zur Datenbank herstellen
        Dim Verbindung As New OleDbConnection
        Dim dbBefehl As New System.Data.OleDb.OleDbCommand()
        With Verbindung
            .ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & System.IO.Path.Combine(TelreNo_DatenOrdner, "Mail_DB.erp2") & ";" & _
           "Mode=Read ; Jet OLEDB:Database Password=" & DatenbankPasswort & ";"
        End With
        dbBefehl.Connection = Verbindung
        ' ReDim discards earlier accounts and gives indexes 0 to 10. A field whose column is NULL
        ' keeps whatever ReDim left in it.
        ReDim EmailKonten(10)
        Dim Ergebnis As System.Data.OleDb.OleDbDataReader

        Dim Versuche As Integer = 0
        Do
            Try
                Verbindung.Open()
            Catch
                Verbindung.Close()
                Warte(0.5)
                Versuche = Versuche + 1
                If Versuche >= 10 Then GoTo WeitergehtMitKopfdaten
                Continue Do
            End Try
            Exit Do
        Loop
        ' Jet stores True as -1, so the ascending sort puts accounts with IstStandardAccount set
        ' before the others. The loaded order is therefore the default accounts first.
        dbBefehl.CommandText = "SELECT TOP 10 * From einstellungen ORDER by iststandardaccount"
        Ergebnis = dbBefehl.ExecuteReader()
        Dim Mailkonto As Integer = 0
        Do While Ergebnis.Read()
            ' Each column is checked for DBNull before it is copied, because the non-text fields
            ' could not take a DBNull value.
            If IsDBNull(Ergebnis("Kontoname")) = False Then EmailKonten(Mailkonto).Kontoname = Ergebnis.Item("Kontoname").ToString
            If IsDBNull(Ergebnis("EmailAdresse")) = False Then EmailKonten(Mailkonto).EmailAdresse = Ergebnis.Item("EmailAdresse").ToString
            If IsDBNull(Ergebnis("EmailKlartextName")) = False Then EmailKonten(Mailkonto).EmailKlartextName = Ergebnis.Item("EmailKlartextName").ToString
            If IsDBNull(Ergebnis("pop3Server")) = False Then EmailKonten(Mailkonto).pop3Server = Ergebnis.Item("pop3Server").ToString
            If IsDBNull(Ergebnis("smtpServer")) = False Then EmailKonten(Mailkonto).smtpServer = Ergebnis.Item("smtpServer").ToString
            ' The dbLogin and dbPassword columns map to the Login and Password fields.
            If IsDBNull(Ergebnis("dbLogin")) = False Then EmailKonten(Mailkonto).Login = Ergebnis.Item("dbLogin").ToString
            If IsDBNull(Ergebnis("dbPassword")) = False Then EmailKonten(Mailkonto).Password = Ergebnis.Item("dbPassword").ToString
            If IsDBNull(Ergebnis("SSLProtocol")) = False Then EmailKonten(Mailkonto).SSLProtocol = Ergebnis.Item("SSLProtocol")
            If IsDBNull(Ergebnis("pop3Port")) = False Then EmailKonten(Mailkonto).pop3Port = Ergebnis.Item("pop3Port")
            If IsDBNull(Ergebnis("smtpPort")) = False Then EmailKonten(Mailkonto).smtpPort = Ergebnis.Item("smtpPort")
            If IsDBNull(Ergebnis("POP3SPAErforderlich")) = False Then EmailKonten(Mailkonto).POP3SPAErforderlich = Ergebnis.Item("POP3SPAErforderlich")
            If IsDBNull(Ergebnis("SMTPSPAErforderlich")) = False Then EmailKonten(Mailkonto).SMTPSPAErforderlich = Ergebnis.Item("SMTPSPAErforderlich")
            If IsDBNull(Ergebnis("AntwortAdresse")) = False Then EmailKonten(Mailkonto).AntwortAdresse = Ergebnis.Item("AntwortAdresse").ToString
            If IsDBNull(Ergebnis("IstStandardAccount")) = False Then EmailKonten(Mailkonto).IstStandardAccount = Ergebnis.Item("IstStandardAccount")
            If IsDBNull(Ergebnis("POP3SSLErforderlich")) = False Then EmailKonten(Mailkonto).POP3SSLErforderlich = Ergebnis.Item("POP3SSLErforderlich")
            If IsDBNull(Ergebnis("SMTPSSLErforderlich")) = False Then EmailKonten(Mailkonto).SMTPSSLErforderlich = Ergebnis.Item("SMTPSSLErforderlich")
            If IsDBNull(Ergebnis("Mitarbeiter")) = False Then EmailKonten(Mailkonto).Mitarbeiter = Ergebnis.Item("Mitarbeiter").ToString

            ' Mailkonto ends as the number of accounts read, but it is not stored anywhere.
            Mailkonto = Mailkonto + 1
        Loop
        Ergebnis.Close()
        
WeitergehtMitKopfdaten:
        Verbindung.Close()
        dbBefehl.Dispose()
    End Sub

    ''' <summary>
    ''' Saves EmailKonten(KontoIndex) under its EmailAdresse as the key, first deleting every stored
    ''' row with that address. If Loeschbit is set, it stops after the delete, so saving works as a
    ''' removal. A row stored under an earlier address is not touched.
    ''' </summary>
    Sub SpeichereEmailKonto(ByVal KontoIndex As Integer)
        'Verbindung zur Datenbank herstellen
        Dim Verbindung As New OleDbConnection
        Dim dbBefehl As New System.Data.OleDb.OleDbCommand()
        With Verbindung
            .ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & System.IO.Path.Combine(TelreNo_DatenOrdner, "Mail_DB.erp2") & " ; " & _
           "Jet OLEDB:Database Password=" & DatenbankPasswort & ";"
        End With
        dbBefehl.Connection = Verbindung

        Dim Versuche As Integer = 0
        Do
            Try
                Verbindung.Open()
            Catch
                Verbindung.Close()
                Warte(0.5)
                Versuche = Versuche + 1
                If Versuche >= 10 Then GoTo WeitergehtMitKopfdaten
                Continue Do
            End Try
            Exit Do
        Loop

        Dim DB_Suchbefehl As String = ""

        ' The match is on the address only; Kontoname plays no part in finding the old row.
        DB_Suchbefehl = "SELECT COUNT(EmailAdresse) FROM einstellungen WHERE EmailAdresse='" & Replace(EmailKonten(KontoIndex).EmailAdresse, "'", "''") & "'"
        dbBefehl = New OleDbCommand(DB_Suchbefehl, Verbindung)
        Dim AnzahlTreffer As Int64 = dbBefehl.ExecuteScalar
        dbBefehl.Dispose()

        If AnzahlTreffer <> 0 Then
            DB_Suchbefehl = "DELETE FROM einstellungen WHERE EmailAdresse='" & Replace(EmailKonten(KontoIndex).EmailAdresse, "'", "''") & "'"
            dbBefehl = New OleDbCommand(DB_Suchbefehl, Verbindung)
            dbBefehl.ExecuteNonQuery()
            dbBefehl.Dispose()
        End If

        ' Exits after the delete so a flagged account is not written back.
        If EmailKonten(KontoIndex).Loeschbit = True Then GoTo WeitergehtMitKopfdaten

        ' Strings go in quoted with their quotes doubled. SSLProtocol and the ports go in as
        ' quoted text, and the booleans go in unquoted as True or False. EmailKlartextName and
        ' Password use the instance method Replace, so they must not be Nothing when this runs.
        DB_Suchbefehl = "INSERT INTO einstellungen (Kontoname, EmailAdresse, EmailKlartextName, pop3Server, smtpServer, dbLogin, dbPassword, SSLProtocol, pop3Port, smtpPort, POP3SPAErforderlich, SMTPSPAErforderlich, AntwortAdresse, IstStandardAccount, POP3SSLErforderlich, SMTPSSLErforderlich, Mitarbeiter) values ('" & Replace(EmailKonten(KontoIndex).Kontoname, "'", "''") & "', '" & Replace(EmailKonten(KontoIndex).EmailAdresse, "'", "''") & "', '" & EmailKonten(KontoIndex).EmailKlartextName.Replace("'", "''") & "', '" & Replace(EmailKonten(KontoIndex).pop3Server, "'", "''") & "', '" & Replace(EmailKonten(KontoIndex).smtpServer, "'", "''") & "', '" & Replace(EmailKonten(KontoIndex).Login, "'", "''") & "', '" & EmailKonten(KontoIndex).Password.Replace("'", "''") & "', '" & EmailKonten(KontoIndex).SSLProtocol.ToString & "', '" & EmailKonten(KontoIndex).pop3Port.ToString & "', '" & EmailKonten(KontoIndex).smtpPort.ToString & "', " & EmailKonten(KontoIndex).POP3SPAErforderlich.ToString & ", " & EmailKonten(KontoIndex).SMTPSPAErforderlich.ToString & ", '" & Replace(EmailKonten(KontoIndex).AntwortAdresse, "'", "''") & "', " & EmailKonten(KontoIndex).IstStandardAccount.ToString & ", " & EmailKonten(KontoIndex).POP3SSLErforderlich.ToString & ", " & EmailKonten(KontoIndex).SMTPSSLErforderlich.ToString & ", '" & Replace(EmailKonten(KontoIndex).Mitarbeiter, "'", "''") & "');"
        dbBefehl = New OleDbCommand(DB_Suchbefehl, Verbindung)
        dbBefehl.ExecuteNonQuery()

WeitergehtMitKopfdaten:
        Verbindung.Close()
        dbBefehl.Dispose()
    End Sub
    ''' <summary>
    ''' Copies every row of the plz table into Postleitzahl from index 0. Postleitzahl is not
    ''' resized here, so it must already be large enough for all rows. If the table has fewer rows
    ''' than an earlier load, entries past the new end keep their old values.
    ''' </summary>
    Sub LadePLZDatenbank()

        'Verbindung zur Datenbank herstellen
        Dim Verbindung As New OleDbConnection
        Dim dbBefehl As New System.Data.OleDb.OleDbCommand()
        With Verbindung
            ' Postal codes come from a separate file in TelreNo_LokalerOrdner, opened read-only.
            .ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & System.IO.Path.Combine(TelreNo_LokalerOrdner, "plz.dll") & ";" & _
           "Mode=Read ; Jet OLEDB:Database Password=PLZ_DB_PASSWORT;"
        End With
        dbBefehl.Connection = Verbindung
        Dim Ergebnis As System.Data.OleDb.OleDbDataReader

        Dim Versuche As Integer = 0
        Do
            Try
                Verbindung.Open()
            Catch
                Verbindung.Close()
                Warte(0.5)
                Versuche = Versuche + 1
                If Versuche >= 10 Then GoTo WeitergehtMitKopfdaten
                Continue Do
            End Try
            Exit Do
        Loop
        ' The query has no ORDER BY, so the array gets rows in whatever order Jet returns them.
        dbBefehl.CommandText = "SELECT * From plz"
        Ergebnis = dbBefehl.ExecuteReader()
        Dim Postleitzahlnummer As Integer = 0
        Do While Ergebnis.Read()
            Postleitzahl(Postleitzahlnummer).PLZ = Ergebnis.Item("plz").ToString
            Postleitzahl(Postleitzahlnummer).Ort = Ergebnis.Item("ort").ToString
            Postleitzahl(Postleitzahlnummer).Land = Ergebnis.Item("land").ToString


            Postleitzahlnummer = Postleitzahlnummer + 1
        Loop
        ' The number of rows loaded is not kept; callers only see the filled array.
        Ergebnis.Close()
        
WeitergehtMitKopfdaten:
        Verbindung.Close()
        dbBefehl.Dispose()
    End Sub

    ''' <summary>
    ''' Replaces the whole textbausteine table in Global_DB.erp2 with entries 1 to 100 of
    ''' Textbausteine. Index 0 is never written, and Textbausteine needs at least index 100. The
    ''' open has no retry, so a failure throws before the table is touched.
    ''' </summary>
    Sub SpeichereTextbausteine()
        'Verbindung zur Datenbank herstellen
        Dim Verbindung As New OleDbConnection
        Dim dbBefehl As System.Data.OleDb.OleDbCommand
        With Verbindung
            .ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & System.IO.Path.Combine(TelreNo_DatenOrdner, "Global_DB.erp2") & "; " & _
           "Jet OLEDB:Database Password=" & DatenbankPasswort & ";"
            .Open()
        End With
        Dim DB_Suchbefehl As String = ""
        ' The table is cleared first, so after a completed run it holds exactly the entries
        ' written below.
        DB_Suchbefehl = "DELETE * FROM textbausteine;"
        dbBefehl = New OleDbCommand(DB_Suchbefehl, Verbindung)
        dbBefehl.ExecuteNonQuery()

        For y = 1 To 100
            ' Entries with an empty or Nothing Bezeichnung are not written, so saving drops them
            ' from the table.
            If Textbausteine(y).Bezeichnung <> "" Then

                DB_Suchbefehl = "INSERT INTO textbausteine (Bezeichnung,langtext) values ('" & Replace(Textbausteine(y).Bezeichnung, "'", "''") & "', '" & Replace(Textbausteine(y).Text, "'", "''") & "');"
                dbBefehl = New OleDbCommand(DB_Suchbefehl, Verbindung)
                dbBefehl.ExecuteNonQuery()
            End If
        Next

        ' Reached only after all inserts; an exception in the loop leaves the table partly filled.
        Verbindung.Close()
        dbBefehl.Dispose()
    End Sub
End Module
